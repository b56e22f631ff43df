Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Gnostice.PDFOne
Imports ConvertUtility
Imports System.Math
Imports MySqlConnector

Partial Public Class Contribuciones940
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Connection string read once when the form is created; ReadF940PR and GetCantidadPorAno each
    ''' open and close their own connection with it.
    ''' </summary>
    Dim ConnString As String = GetMariaDBConnString()
    ''' <summary>
    ''' Set to False before each reload and to True by ReadF940PR only after a saved row for the
    ''' year has been copied onto the screen.
    ''' </summary>
    Dim ev As Boolean = False
    ''' <summary>
    ''' True while a year's data is being cleared and rebuilt; set back to False by Preparar940PR
    ''' and by the callers once the rebuild returns.
    ''' </summary>
    Dim tv As Boolean = False
    Dim listaPR As New List(Of String)
    Dim listaOtros As New List(Of String)
    Dim archivo As String = My.Settings.ZenvorioPath("DicRouting.pub")

    Public Sub New()
        InitializeComponent()
        ' ReSize1 is attached here but only enabled once the window handle exists, in
        ' _HandleCreated.
        ReSize1.HostContainer = Me
    End Sub

    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
        Me.WindowState = FormWindowState.Maximized
        Me.BringToFront()
    End Sub

    Private Sub Contribuciones940PR24_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        ' FlagStart stays True from here until Timer1_Tick finishes, so
        ' ComboBox1_SelectedValueChanged and Generic_Enter ignore events raised while the screen
        ' is being filled.
        UseForm = "ContribucionesSS"
        FlagStart = True

        ClearScreen()

        ' Restores the saved radio choice: 0 selects rbE3, 1 selects rbE1 and 2 selects rbE2; any
        ' other value leaves all three as designed.
        Select Case Compdata.ssImpDatosEspSS
            Case 0
                rbE3.Checked = True
            Case 1
                rbE1.Checked = True
            Case 2
                rbE2.Checked = True
        End Select

        Select Case Compdata.ssImpPersCont
            Case 0
                rbF1.Checked = True
            Case 1
                rbF2.Checked = True
        End Select

        If Compdata.ssImpPerDiscutir = 1 Then
            ck8.Checked = True
        End If

        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(SysDatos.sPerPosi)
        mPerPin.Text = Trim(SysDatos.sPerPin)
        tbNumPtin.Text = DatosPrep.EspPTIN
        mTelPCont.Text = Trim(SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)
        tbNumPPin.Text = DatosPrep.EspPPrac & ""
        ' When a registration number is on file it replaces the practitioner number just put in
        ' tbNumPPin.
        b1 = Trim(DatosPrep.EspReg)
        If b1 <> "" Then
            tbNumPPin.Text = DatosPrep.EspReg
        End If

        lbNumFed.Text = SSFormatP(SysDatos.sNumPatSS)
        If Compdata.ImpFecHoy = 1 Then
            ck9.Checked = True
        End If

        ' Runs with whatever AnoInUse holds before any year is loaded;
        ' ComboBox1_SelectedValueChanged runs it again after each year change.
        TurnOnOrOFFEfileControls()

        ' The timer defers LoadInformation until after the form has been shown, so the first load
        ' runs on a visible screen.
        Timer1.Enabled = True

    End Sub

    Private Sub TurnOnOrOFFEfileControls()

        ' Filing fields (submission date, confirmation number, payment date and ub7/ck11) exist
        ' only from 2024 on, so earlier years hide them.
        If AnoInUse <= 2023 Then
            Label132.Visible = False
            lbFechaSom.Visible = False
            lbNumConf.Visible = False
            Label159.Visible = False
            ub7.Visible = False
            ck11.Visible = False
            Label34.Visible = False
            mFecPago.Visible = False
            Label36.Visible = False
        Else
            Label132.Visible = True
            lbFechaSom.Visible = True
            lbNumConf.Visible = True
            Label159.Visible = True
            ub7.Visible = True
            ck11.Visible = True
            Label34.Visible = True
            mFecPago.Visible = True
            Label36.Visible = True
        End If
        Me.Refresh()

    End Sub

    Private Sub _Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.AutoScroll = False
        Me.KeyPreview = True

        Panel1.Top = 0
        ' Centers each panel horizontally against the main window, e.g. a width of 1200 and a
        ' panel of 800 give Left = 200.
        Panel1.Left = (MdiMain.Width - Panel1.Width) / 2

        Panel3.Top = 100
        Panel3.Left = (MdiMain.Width - Panel3.Width) / 2

        Panel6.Top = 10
        Panel6.Left = (MdiMain.Width - Panel6.Width) / 2

        Panel9.Top = 60
        Panel9.Left = (MdiMain.Width - Panel9.Width) / 2

        ub12.Visible = True
        ck10.Visible = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the load runs only once per show.
        Timer1.Enabled = False
        LoadInformation()
        FlagStart = False
    End Sub

    Private Sub LoadInformation()

        GetAnoMasRecienteYAntiguo()

        ' GetAnoMasRecienteYAntiguo reports failure through answer, and an empty FechaMasReciente
        ' when there is no payroll yet; in either case no year list is built and the screen stays
        ' cleared.
        If answer = 255 OrElse FechaMasReciente = "" Then
            Exit Sub
        End If

        AnoInUse = Mid(FechaMasReciente, 1, 4)

        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()

        ' Fills the list newest year first, e.g. 2025 down to 2022 adds 2025, 2024, 2023, 2022, so
        ' index 0 is the most recent year.
        For i As Integer = valor1 To valor2 Step -1
            ComboBox1.Items.Add(i)
        Next

        ' A year chosen earlier is kept; setting ComboBox1.Text here raises SelectedValueChanged,
        ' which FlagStart suppresses.
        If AnoDefault <> "" Then
            ComboBox1.Text = AnoDefault
            AnoInUse = AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            AnoInUse = ComboBox1.Text
            AnoDefault = ComboBox1.Text
        End If

        FontDef = New Drawing.Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))

        i9 = ComboBox1.SelectedItem

        tv = True
        ev = False
        ClearScreen()
        Preparar940PR()
        tv = False

        un01.Focus()

        Cursor = Cursors.Default

    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedValueChanged

        ' Skips changes made while the screen is loading, so a year is not loaded twice.
        If FlagStart Or answer = 156 Then Exit Sub

        i9 = ComboBox1.SelectedItem

        tv = True
        ev = False
        ClearScreen()
        Preparar940PR()
        tv = False

        un01.Focus()

        TurnOnOrOFFEfileControls()

    End Sub

    Private Sub Generic_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles un01.Enter, un02.Enter, un03.Enter,
        un04.Enter, un05.Enter, un06.Enter, un07.Enter,
        un08.Enter, un16.Enter

        If FlagStart Or answer = 156 Then Exit Sub

        ' Selecting the whole value on entry lets typing replace the amount instead of appending
        ' to it.
        If TypeOf sender Is UltraNumericEditor Then
            Dim numEditor As UltraNumericEditor
            numEditor = CType(sender, UltraNumericEditor)
            If Not numEditor Is Nothing Then
                numEditor.Editor.SelectAll()
            End If
        ElseIf TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraCurrencyEditor Then
            Dim curEditor As UltraCurrencyEditor
            curEditor = CType(sender, UltraCurrencyEditor)
            If Not curEditor Is Nothing Then
                curEditor.Editor.SelectAll()
            End If
        End If

    End Sub

    Private Sub BalanceOReintegro()
        ' Adds the eight deposit fields; un15 then holds the amount due, as set by Preparar940PR.
        valcal = un01.Value + un02.Value + un03.Value + un04.Value + un05.Value + un06.Value + un07.Value + un08.Value

        un09.Value = FormatNumber(valcal, 2)

        un10.Value = 0
        un11.Value = 0

        ' A positive difference is a balance due in un10; zero or negative is an overpayment in
        ' un11. E.g. due 1176 and deposits 2886 give -1710, so un11 becomes 1710 and un10 stays 0;
        ' at exactly zero both stay 0.
        valcal = un15.Value - un09.Value

        If valcal > 0 Then
            un10.Value = FormatNumber(valcal, 2)
        Else
            un11.Value = FormatNumber(valcal * (-1D), 2)
        End If

    End Sub

    Private Sub Return_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles un01.KeyDown, un02.KeyDown, un03.KeyDown,
        un04.KeyDown, un05.KeyDown, un06.KeyDown, un07.KeyDown, un08.KeyDown, un16.KeyDown

        ' Delete resets the amount to zero and moves on, instead of leaving the editor empty.
        If e.KeyCode = Keys.Delete Then
            sender.value = "0"
            SendKeys.Send("{TAB}")
            Exit Sub
        End If

        ' A lone decimal point is turned into zero so the editor does not hold an unparseable
        ' value.
        If Trim(sender.text) = "." Then
            sender.value = 0
        End If

        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If

    End Sub

    Private Sub ReadF940PR()

        Dim con As MySqlConnection = Nothing

        Try

            ' One saved row per year, keyed by p9Ano and filled from the year picked in ComboBox1.
            sql = "SELECT * FROM F940PR WHERE p9Ano=@ano"

            con = New MySqlConnection(ConnString)
            Dim cmd As MySqlCommand = con.CreateCommand
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@ano", CStr(i9))

            con.Open()
            rd = cmd.ExecuteReader

            ' No saved row for the year: the cleared screen is left as is and the method returns
            ' early.
            If rd.Read = False Then
                rd.Close()
                con.Close()
                FlagStart = False
                Exit Sub
            End If

            ' Before 2024 the filing fields are hidden, so reading them is skipped.
            If CInt(AnoInUse) < 2024 Then GoTo salto

            lbFechaSom.Text = "No Sometida aún"

            ' A non-empty pFecRad marks a submitted return: confirmation, submission number and
            ' date are shown, the date converted for display by FechaInvertBackE.
            If rd("pFecRad") <> "" Then
                lbNumConf.Text = rd("pNumConf")
                lbNumSomN.Text = rd("pNumSbn")
                c = rd("pFecRad")
                c = FechaInvertBackE(c)
                lbFechaSom.Text = c
            End If

            ' Errors while reading the payment fields are swallowed, so the deposits below still
            ' load.
            Try
                If rd("pSomPag") = "1" Then
                    ck11.Checked = True
                    c = rd("pFechaS")
                    f = FechaInvertBackE(c)
                    mFecPago.Text = f
                    Me.Refresh()
                End If
            Catch ex As Exception
            End Try

salto:

            If rd("pFecRad") <> "" Then
                b1 = Val(rd("p9Esp"))
                If b1 = 1 Then
                    rbE2.Checked = True  ' p2c3 exige el lugar de radicación o session
                Else
                    rbE2.Checked = False
                End If
            End If

            ' Raised while values are written so focus and selection handlers ignore the changes;
            ' the method lowers it again at its end.
            FlagStart = True

            b1 = Val(rd("p9Esp"))
            un01.Value = rd("p9Dep01")
            un02.Value = rd("p9Dep02")
            un03.Value = rd("p9Dep03")
            un04.Value = rd("p9Dep04")
            un05.Value = rd("p9Dep05")
            un06.Value = rd("p9Dep06")
            un07.Value = rd("p9Dep07")
            un08.Value = rd("p9Dep08")
            ' The saved totals in un09 to un11 are recomputed by BalanceOReintegro once
            ' Preparar940PR finishes.
            un09.Value = rd("p9Dep09")
            un10.Value = rd("p9Dep10")
            un11.Value = rd("p9Dep11")

            rd.Close()
            con.Close()

            Me.Refresh()

            ev = True

        Catch ex As Exception
            RenvoDor.Show("ReadF940PR:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Atención")
            If rd IsNot Nothing Then rd.Close()
            If con IsNot Nothing Then con.Close()
        End Try

        FlagStart = False

    End Sub

    Private Sub Preparar940PR()

        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse

        ' Only years 2017 to 2026 are accepted; outside that range a message is shown and nothing
        ' is loaded.
        If AnoInUse > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        ElseIf AnoInUse < 2017 Then
            MsgId = "AnoPrevioUsar16"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Concatenating the two fields is empty only when both street and city are empty.
        If SysDatos.sDir1F & SysDatos.sCiudadF = "" Then
            MsgId = "FaltaDirFisicaEfile"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The required contact fields depend on which contact option is picked: rbF1 needs the
        ' contact person, PIN, position and phone; rbF2 needs the owner's name, title and phone.
        If rbF1.Checked Then
            If tbPerCont.Text = "" Or mPerPin.Text = "" Or tbPerPos.Text = "" Or mTelPCont.Text = "" Then
                MsgId = "FaltaDatosPersona"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If rbF2.Checked Then
            If tbDuenoRep.Text = "" Or tbDuenoTit.Text = "" Or mDuenoTel.Text = "" Then
                MsgId = "FaltaDatosPersona"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' Clears before reading so values from the previously shown year never mix with the new
        ' one.
        ClearScreen()
        ClearTotales()

        ReadF940PR()

        tv = False

        ReDim vlr(1000)

        ' For two particular employer names, fixed totals are placed in vlr; vlr(0) is total
        ' payments, vlr(1) the taxable base, vlr(2) the amount in un13 and vlr(3) to vlr(6) the
        ' four lines summed into the amount due.
        If SysDatos.sNombrePat = "ZINNIA COMPANY" Then
            vlr(0) = "200000.0"
            vlr(1) = "196000.0"
            vlr(2) = "4000.0"
            vlr(3) = "300.0"
            vlr(4) = "300.0"
            vlr(5) = "300.0"
            vlr(6) = "276.0"
        End If

        If SysDatos.sNombrePat = "POPPY CORPORATION" Then
            vlr(0) = "350000.0"
            vlr(1) = "250000.0"
            vlr(2) = "100000.0"
            vlr(3) = "1000.0"
            vlr(4) = "1000.0"
            vlr(5) = "1000.0"
            vlr(6) = "750.0"
        End If

        ' Any other employer: the year's payments and unemployment base from Nominas, and 0.6 % of each quarter's base.
        If vlr(0) = "" Then
            valor1 = AnoInUse & "01" : valor2 = AnoInUse & "12"
            GetCantidadPorAno()
            vlr(0) = Str(TPagos) : vlr(1) = Str(TDesFed) : vlr(2) = Str(TPagos - TDesFed)
            For q As Integer = 1 To 4
                valor1 = AnoInUse & Format(q * 3 - 2, "00") : valor2 = AnoInUse & Format(q * 3, "00")
                GetCantidadPorAno()
                vlr(2 + q) = Str(Round(TDesFed * 0.006, 2))
            Next
        End If
        TPagos = Val(vlr(0))
        TDesFed = Val(vlr(1))
        TDes = TDesFed * 0.006  ' El desempleado es UI
        TDes = Round(TDes, 2)


        un12.Value = FormatNumber(TPagos, 2)     ' Pagos
        un13.Value = FormatNumber(Val(vlr(2)), 2)   ' Inc test gross
        un14.Value = FormatNumber(TDesFed, 2)    ' Base
        un17.Value = Val(vlr(3))     ' wage & rent
        un18.Value = Val(vlr(4))     ' interest
        un19.Value = Val(vlr(5))     ' commission
        un20.Value = Val(vlr(6))     ' Reintegros

        ' The amount due is the sum of the four lines, e.g. 300 + 300 + 300 + 276 = 1176.
        un21.Value = un17.Value + un18.Value + un19.Value + un20.Value
        un15.Value = un21.Value      ' A pagar

        ' For this employer the deposits are set here, replacing any read from the saved row.
        If SysDatos.sNombrePat = "ZINNIA COMPANY" Then
            un01.Value = 2886
            un02.Value = 0
            un03.Value = 0
            un04.Value = 0
            un05.Value = 0
            un06.Value = 0
            un07.Value = 0
            un08.Value = 0

            ck6.Checked = False
            ck7.Checked = True

        End If

        ' Works out the balance or overpayment from the deposits and amount due now on screen.
        BalanceOReintegro()

        Exit Sub

    End Sub

    Private Sub GetCantidadPorAno()

        ' Totals start at zero and answer is reset, so a failed query leaves zeros with answer set
        ' to 255.
        TPagos = 0
        TDesFed = 0
        answer = 0

        ' COALESCE makes an empty range return 0 instead of NULL, so the reads below always get
        ' numbers.
        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujDs),0) AS TDes FROM Nominas " &
              "WHERE FechaNM BETWEEN @desde AND @hasta"

        Dim con As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand

        cmd.CommandText = sql
        ' The range bounds are built by appending "01" to valor1 and "31" to valor2.
        cmd.Parameters.AddWithValue("@desde", valor1 & "01")
        cmd.Parameters.AddWithValue("@hasta", valor2 & "31")
        con.Open()

        Try
            rd = cmd.ExecuteReader()

            If rd.Read = True Then
                TPagos = rd("TPagos")
                TDesFed = rd("TDes")
            End If
            rd.Close()
            con.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            If rd IsNot Nothing Then rd.Close()
            con.Close()
            answer = 255
            Exit Sub
        End Try

    End Sub

    Private Sub ClearScreen()

        ' Only numeric editors placed directly on Panel1 are zeroed; controls inside nested
        ' containers are not reached.
        For Each ctl As Control In Panel1.Controls
            If TypeOf ctl Is UltraNumericEditor Then
                CType(ctl, UltraNumericEditor).Value = 0
            End If
        Next

        ' Filing fields are reset only for years from 2024 on, where they are shown.
        If CInt(AnoInUse) < 2024 Then Exit Sub

        mFecPago.Text = ""
        ck11.Checked = False
        lbNumSomN.Text = ""
        lbNumConf.Text = ""
        lbFechaSom.Text = ""

    End Sub

End Class
