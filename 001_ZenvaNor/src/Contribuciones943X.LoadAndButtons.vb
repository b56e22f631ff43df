Option Strict Off
Option Explicit On

Imports Newtonsoft.Json

Imports System.Math
Imports System.Text.Json
Imports MySqlConnector
Imports System.Data.Common
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Threading
Imports System.Diagnostics.Eventing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing

Partial Public Class Contribuciones943X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection string is read into ConnString before InitializeComponent. ReSize1 is then
    ''' enabled and attached to this form so that the controls scale with the form, which
    ''' HandleCreated maximizes.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        ' Add any initialization after the InitializeComponent() call.
        ConnString = Database.GetMariaDBConnString
        InitializeComponent()

        'Enable the ReSize control to begin monitoring.
        ReSize1.Enabled = True

        'Assign the Windows Form to be resized.
        ReSize1.HostContainer = Me

    End Sub
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles MyBase.HandleCreated
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Variables.FlagStart stays True until LoadInformation finishes, so Generic_Enter does nothing
    ''' while the form is being filled. ClearScreen runs before the saved choices are restored;
    ''' otherwise it would uncheck boxes such as ck3 after they were set.
    ''' </summary>
    Private Sub _Load(sender As Object, e As EventArgs) Handles Me.Load
        Variables.UseForm = "Contribuciones943PRX"
        Variables.FlagStart = True
        ClearScreen()
        ' ssImpDatosEspSS maps 0 to rbE3, 1 to rbE1 and 2 to rbE2; any other value leaves all
        ' three unchecked.
        If Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        ' The choice between rbF1 and rbF2 decides which pair of signer fields ub2_Click requires:
        ' tbPerCont and tbPerPos for rbF1, or tbDuenoRep and tbDuenoTit for rbF2.
        If Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If Compdata.ssImpPersCont = 1 Then rbF2.Checked = True

        If Compdata.ssImpPerDiscutir = 1 Then ck3.Checked = True

        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)

        tbPerPos.Text = Trim(SysDatos.sPerPosi)
        mPerPin.Text = Trim(SysDatos.sPerPin)
        tbNumPtin.Text = DatosPrep.EspPTIN
        mTelPCont.Text = Trim(SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)

        Me.Text = SysDatos.sNombrePat
        ' The database query is deferred to Timer1 so that Load returns and the form can finish
        ' showing first.
        Timer1.Enabled = True

        Me.KeyPreview = True
    End Sub


    ''' <summary>
    ''' The timer is disabled before any work so that the tick runs only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        LoadInformation()
    End Sub

    ''' <summary>
    ''' This is a one-shot timer like Timer1. ErrMsgDialog shows whichever message Variables.MsgId
    ''' names, so MsgId must be set before ShowDialog.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Variables.MsgId = "NoListaParaEsteAnoX"
        ErrMsgDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Once the year list is built, FlagStart is cleared, and from then on entering an editor
    ''' selects its contents.
    ''' </summary>
    Private Sub LoadInformation()

        GetAnoMasReciente()
        Me.Cursor = Cursors.Default


        Variables.FlagStart = False
    End Sub


    ''' <summary>
    ''' Reads the newest and oldest FechaNM in Nominas and takes the first four characters of each
    ''' as a year. It lists every year from the newest down to the oldest, then chooses the
    ''' remembered AnoDefault or else the newest year. Example: with a newest of 2026 and an oldest
    ''' of 2023, the list is 2026, 2025, 2024, 2023.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim CurYear As String

        sql = "SELECT Max(FechaNM) AS FechaMayor, Min(FechaNM) AS FechaMenor FROM Nominas"

        Try
            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlCommand(sql, conn)
                    Using rdr As MySqlDataReader = cmd.ExecuteReader
                        If rdr.Read Then
                            ' MAX and MIN return a single row. If a column is NULL, its ToString
                            ' is an empty string.
                            Variables.FechaMasReciente = rdr.Item("FechaMayor").ToString
                            Variables.AnoInUse = Mid(Variables.FechaMasReciente, 1, 4)
                            Variables.FechaMasVieja = rdr.Item("FechaMenor").ToString
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On a database error, the message is shown, answer is set to 255 and the method
            ' returns before the combo box or the print font is touched.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        If Variables.FechaMasReciente = "" Or Variables.FechaMasVieja = "" Then Exit Sub
        CurYear = Variables.AnoInUse


        ' With Option Strict Off, the string CurYear is compared and decremented as a number. The
        ' test against the oldest year minus one makes the oldest year itself part of the list.
        Do While CurYear > Variables.valor2 - 1
            ComboBox1.Items.Add(CurYear)
            CurYear -= 1
        Loop
        ' A year remembered earlier wins and also becomes AnoInUse. Otherwise the newest year is
        ' selected and stored as AnoDefault, so later openings reuse it.
        If Variables.AnoDefault <> ("") Then
            ComboBox1.Text = Variables.AnoDefault
            Variables.AnoInUse = Variables.AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            Variables.AnoDefault = ComboBox1.Text
        End If

11:     If Variables.AnoDefault >= 2020 And Variables.AnoDefault <= 2022 Then Timer2.Enabled = True
        ' The print font is built from the company's font name and pitch, with the pitch converted
        ' to Single for the Font constructor.
        PrintForms.FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))

    End Sub

    ''' <summary>
    ''' Selecting all text on entry means the user's typing replaces the old number. The currency
    ''' branch is reached only if an UltraCurrencyEditor is wired to this handler; all the listed
    ''' controls are numeric editors.
    ''' </summary>
    Private Sub Generic_Enter(sender As Object, e As EventArgs) Handles _
        unC01.Enter, unC02.Enter, unC03.Enter, unC04.Enter, unC05.Enter,
        un01.Enter, un02.Enter, un03.Enter,
        un04.Enter, un05.Enter

        If Variables.FlagStart = True Then Exit Sub

        If TypeOf sender Is UltraNumericEditor Then
            Dim tbSender As UltraNumericEditor
            tbSender = CType(sender, UltraNumericEditor)
            tbSender?.Editor.SelectAll()
            Exit Sub
        End If

        If TypeOf sender Is UltraCurrencyEditor Then
            Dim tbSender As UltraCurrencyEditor
            tbSender = CType(sender, UltraCurrencyEditor)
            tbSender?.Editor.SelectAll()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' sender is late-bound as Object. Delete sets the value to zero and moves on with a Tab. A
    ''' field holding only "." is reset to 0. Return acts as Tab.
    ''' </summary>
    Private Sub Return_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles unC01.KeyDown, unC02.KeyDown, unC03.KeyDown, unC04.KeyDown, unC05.KeyDown,
                un01.KeyDown, un02.KeyDown, un03.KeyDown,
                un04.KeyDown, un05.KeyDown

        If e.KeyCode = Keys.Delete Then
            sender.value = "0"
            SendKeys.Send("{TAB}")
            Exit Sub
        End If

        If Trim(sender.text) = "." Then
            sender.value = 0
        End If

        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Only controls placed directly in Panel1 are zeroed or unchecked; controls inside nested
    ''' containers keep their values. The ten detail text boxes are blanked separately.
    ''' </summary>
    Private Sub ClearScreen()
        For Each ctl As Control In Panel1.Controls
            If TypeOf ctl Is UltraNumericEditor Then
                DirectCast(ctl, UltraNumericEditor).Value = 0
            End If
        Next

        For Each ctl As Control In Panel1.Controls
            If TypeOf ctl Is CheckBox Then
                DirectCast(ctl, CheckBox).Checked = False
            End If
        Next

        tbDet01.Text = ""
        tbDet02.Text = ""
        tbDet03.Text = ""
        tbDet04.Text = ""
        tbDet05.Text = ""
        tbDet06.Text = ""
        tbDet07.Text = ""
        tbDet08.Text = ""
        tbDet09.Text = ""
        tbDet10.Text = ""

    End Sub

    ''' <summary>
    ''' Imprimir Forma en Blanco 
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click

        ' The blank form is printed with no validation and no check of the selected year.
        PrintForms.Print943PRXi26(Me)


    End Sub
    ''' <summary>
    ''' Only 2025 and later pass the first test. The checks run in order and stop at the first
    ''' failure: the correction date needs at least eight characters, unE12 must be nonzero, the
    ''' signer fields must be filled, and a PTIN is needed when rbE2 is chosen. Only 2026 and 2025
    ''' reach a print routine.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click

        If Variables.AnoInUse < 2025 Then Exit Sub
        If Len(mFecError.Text) < 8 Then
            Variables.MsgId = "FaltaFechaCor"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        If unE12.Value = 0 Then
            Variables.MsgId = "NoHayCantLinea21"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' One message id covers both signer checks, so it is set once before either of them.
        Variables.MsgId = "PlanSSInfoFirma"

        If rbF1.Checked Then
            ' In VB, a string compared with Nothing is compared with the empty string, so a blank
            ' or whitespace-only field fails this check.
            If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If rbF2.Checked Then
            If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If rbE2.Checked Then
            Variables.MsgId = "NoExistNumPTin"
            ' The PTIN must be neither DBNull nor blank after trimming; each case shows the
            ' NoExistNumPTin message.
            If IsDBNull(DatosPrep.EspPTIN) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            If Trim(DatosPrep.EspPTIN) = "" Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

        End If

        If Variables.AnoInUse = 2026 Then
            PrintForms.Print943PRX26(Me)
        ElseIf Variables.AnoInUse = 2025 Then
            PrintForms.Print943PRX25(Me)
        End If
    End Sub


    ''' <summary>
    ''' Each radio click stores its choice in Compdata and saves it at once, which is what _Load
    ''' reads to restore the selection the next time the form opens.
    ''' </summary>
    Private Sub rbF1_Click(sender As Object, e As EventArgs) Handles rbF1.Click
        Compdata.ssImpPersCont = 0
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbF2_Click(sender As Object, e As EventArgs) Handles rbF2.Click
        Compdata.ssImpPersCont = 1
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbE1_Click(sender As Object, e As EventArgs) Handles rbE1.Click
        Compdata.ssImpDatosEspSS = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE2_Click(sender As Object, e As EventArgs) Handles rbE2.Click
        Compdata.ssImpDatosEspSS = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE3_Click(sender As Object, e As EventArgs) Handles rbE3.Click
        Compdata.ssImpDatosEspSS = 0
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' The checkbox state is stored as 1 for checked and 0 for unchecked, matching how _Load sets
    ''' ck3 back.
    ''' </summary>
    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        If ck3.Checked = True Then
            Compdata.ssImpPerDiscutir = 1
        Else
            Compdata.ssImpPerDiscutir = 0
        End If
        CompdataXmlSaveNormal()
    End Sub


    ''' <summary>
    ''' These handlers store 0, 1 or 2 in ssMensOBiSemanal and save Compdata, in the same way as the
    ''' other radio handlers.
    ''' </summary>
    Private Sub rbD1_Click(sender As Object, e As EventArgs)
        Compdata.ssMensOBiSemanal = 0
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD2_Click(sender As Object, e As EventArgs)
        Compdata.ssMensOBiSemanal = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD3_Click(sender As Object, e As EventArgs)
        Compdata.ssMensOBiSemanal = 2
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' On entry, the trimmed contact name is kept in ActualValor1. An empty box leaves the earlier
    ''' ActualValor1 unchanged.
    ''' </summary>
    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        If Trim(tbPerCont.Text) <> "" Then
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

End Class
