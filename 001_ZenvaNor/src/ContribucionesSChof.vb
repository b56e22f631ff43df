Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports MySqlConnector

''' <summary>
''' Drives the quarterly chauffeur-insurance screen. On first activation it restores the saved print
''' choices and signer details, then a one-shot timer fills the year list from the payroll dates.
''' Picking a quarter runs PrepararSChoferil, which counts distinct employees per month, sums each
''' month's DedSegChof deductions into TSChofR and the amount due, counts payroll dates, loads any
''' saved reference, and exports one Excel row per employee with deductions. The steps share class
''' and global fields such as AnoInUse, Trm, tr1, tr2, TSChofR, Temp and answer, so each caller sets
''' them before the next step and reads answer = 255 as failure or nothing found. Signer, specialist
''' and option edits are written back through SysData, CompdataXmlSaveNormal or DatosPrepXmlSave as
''' soon as they change.
''' </summary>
Public Class ContribucionesSChof
    ''' <summary>
    ''' Built once per form instance; every query opens and disposes its own connection from it.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()

    Dim Tmp1 As Short
    Dim Tmp2 As Short
    Dim Tmp3 As Short
    Dim Tmp4 As Short

    ''' <summary>
    ''' ActualValor1 to ActualValor8 each hold the last saved trimmed value of one signer field (1
    ''' tbPerCont, 2 tbDuenoRep, 3 tbPerPos, 4 tbNumPtin, 5 mTelPCont, 6 tbDuenoTit, 7 mDuenoTel, 8
    ''' mPerPin). Leave compares against them, so a save happens only on a real change.
    ''' </summary>
    Dim ActualValor1 As String
    Dim ActualValor2 As String
    Dim ActualValor3 As String
    Dim ActualValor4 As String
    Dim ActualValor5 As String
    Dim ActualValor6 As String
    Dim ActualValor7 As String
    Dim ActualValor8 As String

    ''' <summary>
    ''' Output folder of the last export, copied into b before the completion message.
    ''' </summary>
    Dim FDer As String
    Dim vl As String
    Dim v As String
    ''' <summary>
    ''' File number of the text export opened in SetDirParaMagneticoSC.
    ''' </summary>
    Dim Fi As Integer
    ''' <summary>
    ''' Selected quarter, 1 to 4, set by the quarter buttons before PrepararSChoferil runs.
    ''' </summary>
    Dim Trm As Integer
    ''' <summary>
    ''' Per-employee week count during an export, reset to 0 for each employee and capped at 14.
    ''' </summary>
    Dim TSema As Integer
    ''' <summary>
    ''' Reader shared by the export loops; it is disposed at L1 on each pass.
    ''' </summary>
    Dim rd As MySqlDataReader
    Dim Em1 As String
    Dim Em2 As String
    Dim Em3 As String
    Dim Em4 As String
    Dim ESs As String
    Dim ELi As String
    ''' <summary>
    ''' First and last day of the quarter as yyyyMMdd strings, compared against FechaNM in the
    ''' quarter queries.
    ''' </summary>
    Dim tr1 As String
    Dim tr2 As String
    Dim PerID As String

    ''' <summary>
    ''' Excel instance created with CreateObject. oBook and oSheet are the workbook and first sheet
    ''' of the current export, and each path out of SetDirMagneticoExcel closes them.
    ''' </summary>
    Dim oExcel As Object
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Form code for this return in PagosPlanillas, set to 6 before the reference is saved;
    ''' PrepararSChoferil looks up the same code.
    ''' </summary>
    Dim frm As Integer
    Dim Trime As String
    ''' <summary>
    ''' True when PagosPlanillas already has a reference row for this year, quarter and form, so
    ''' tbRefe_Leave updates instead of inserting.
    ''' </summary>
    Dim ExisteFilaRefe As Boolean
    Dim PantallaCargada As Boolean

    Public Sub New()
        InitializeComponent()
        ReSize1.HostContainer = Me
    End Sub

    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles MyBase.HandleCreated
        ' Resizing is switched on only once the window handle exists, and the form opens
        ' maximized.
        ReSize1.Enabled = True
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, but results are cleared and saved options
    ''' loaded only on first show; a later return only takes back the shown year into the shared
    ''' AnoInUse, which other screens change.
    ''' </summary>
    Private Sub _Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ReSize1.Enabled = True
        If PantallaCargada Then
            If ComboBox1.Text <> "" Then AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        PantallaCargada = True

        ClearScreen()

        ' The ssImpDatosEspSS codes match the rbE click handlers: 0 means no specialist data, 1
        ' without PTIN, 2 with PTIN. Any other value leaves all three unchecked.
        If FilesDef.Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        ' ssImpPersCont 0 prints the contact person and 1 prints the owner or representative.
        If FilesDef.Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If FilesDef.Compdata.ssImpPersCont = 1 Then rbF2.Checked = True
        If FilesDef.Compdata.ssImpPerDiscutir = 1 Then ck3.Checked = True

        ' A zero pSOpt is treated as unset and defaulted to 1.
        If FilesDef.Compdata.pSOpt = 0 Then FilesDef.Compdata.pSOpt = 1

        tbPerCont.Text = Trim(FilesDef.SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(FilesDef.SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(FilesDef.SysDatos.sPerPosi)
        mPerPin.Text = Trim(FilesDef.SysDatos.sPerPin)
        tbNumPtin.Text = FilesDef.DatosPrep.EspPTIN
        mTelPCont.Text = Trim(FilesDef.SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(FilesDef.SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(FilesDef.SysDatos.sDuenoTel)

        lbNumFed.Text = SSFormatP(FilesDef.SysDatos.sNumPatSS)
        lbNumSChof.Text = FilesDef.SysDatos.sNumPatSch
        If FilesDef.Compdata.ImpFecHoy = 1 Then ck4.Checked = True

        ' The 50 ms timer defers the database work in LoadInformation until activation has
        ' returned, so the form can paint first.
        Timer1.Enabled = True
    End Sub

    Private Sub _Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = FilesDef.SysDatos.sNombrePat
        Me.KeyPreview = True
        ' Clearing FlagStart lets tbRefe's digit filter and Generic_Enter act on user input.
        FlagStart = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this a single tick.
        Timer1.Enabled = False
        LoadInformation()
    End Sub

    Private Sub LoadInformation()

        GetAnoMasReciente()
        Cursor = Cursors.Default

        mNum1.Focus()
    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with every year from the newest payroll date down to the oldest; for
    ''' example, dates 20240315 and 20210107 give 2024, 2023, 2022 and 2021.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Try
            Using conn As New MySqlConnection(ConnString)
                ' FechaNM is read as text whose first four characters are the year.
                Using cmd As New MySqlCommand("SELECT MAX(FechaNM) AS FechaMayor, MIN(FechaNM) AS FechaMenor FROM Nominas", conn)
                    conn.Open()
                    Using rd As MySqlDataReader = cmd.ExecuteReader()
                        If rd.Read() Then
                            FechaMasReciente = If(IsDBNull(rd("FechaMayor")), "", rd("FechaMayor").ToString())
                            FechaMasVieja = If(IsDBNull(rd("FechaMenor")), "", rd("FechaMenor").ToString())
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' answer = 255 marks the failure for callers that check it, and the year list is left
            ' unchanged.
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try

        ' With no payrolls at all the year list stays empty and the method stops here.
        If FechaMasReciente = "" Or FechaMasVieja = "" Then Exit Sub
        AnoInUse = Microsoft.VisualBasic.Left(FechaMasReciente, 4)
        valor1 = Microsoft.VisualBasic.Left(FechaMasReciente, 4)
        valor2 = Microsoft.VisualBasic.Left(FechaMasVieja, 4)

        Dim yy As String

        With ComboBox1
            .Items.Clear()
            yy = AnoInUse
            While Val(yy) >= Val(valor2)
                .Items.Add(yy)
                yy = (Val(yy) - 1).ToString()
            End While

            ' AnoDefault keeps a year chosen earlier in the session, so reopening the form
            ' reselects it; otherwise the newest year is taken and remembered. Changing the
            ' selection runs ComboBox1_SelectedValueChanged.
            If Not AnoDefault = "" Then
                .Text = AnoDefault
            Else
                .SelectedIndex = 0
                AnoDefault = .Text
            End If
        End With
        FontDef = New Font(FilesDef.Compdata.CkFuentes, CSng(FilesDef.Compdata.CkPitchs))
    End Sub

    ''' <summary>
    ''' Clears the computed totals, month counts, payroll count and reference; the quarter buttons
    ''' are reset separately by ResetOption.
    ''' </summary>
    Private Sub ClearScreen()
        un01.Value = 0
        un02.Value = 0
        mSem.Text = ""
        mNum1.Text = ""
        mNum2.Text = ""
        mNum3.Text = ""
        mNum4.Text = ""
        tbRefe.Text = ""
        mNom.Text = ""
        mSem.Text = ""
    End Sub

    ''' <summary>
    ''' Unchecks every quarter so no quarter appears selected next to cleared totals.
    ''' </summary>
    Private Sub ResetOption()
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
    End Sub

    ''' <summary>
    ''' Checks the year range, a selected quarter, the fields of the chosen signer and, for the PTIN
    ''' option, a stored PTIN, then prints with the layout for the year.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' Years after 2027 and before 2017 are refused, each with its own message.
        If AnoInUse > 2027 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        If AnoInUse < 2017 Then
            MsgId = "AnoPrevioUsar16"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' With no quarter selected nothing is printed and no message is shown.
        If rbT1.Checked = False And rbT2.Checked = False And rbT3.Checked = False And rbT4.Checked = False Then Exit Sub

        ' Both signer checks show this same message.
        MsgId = "PlanSSInfoFirma"
        If rbF1.Checked Then
            If (Trim(tbPerCont.Text) = Nothing) Or (Trim(tbPerPos.Text) = Nothing) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If rbF2.Checked Then
            If (Trim(tbDuenoRep.Text) = Nothing) Or (Trim(tbDuenoTit.Text) = Nothing) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' The PTIN is read from DatosPrep, which tbNumPtin_Leave updates, not from the text box.
        If rbE2.Checked Then
            MsgId = "NoExistNumPTin"
            If IsDBNull(FilesDef.DatosPrep.EspPTIN) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            If Trim(FilesDef.DatosPrep.EspPTIN) = "" Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' 2019 and later use PrintSegChof2019P1; 2017 and 2018 use PrintSegChof2017P1.
        If AnoInUse >= 2019 Then
            PrintSegChof2019P1(Me)
        Else
            PrintSegChof2017P1(Me)
        End If
    End Sub

    ''' <summary>
    ''' Disposes this form and then shows the main screen.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        Me.Dispose()
        MdiMain.MostrarPantallaPrincipal()
    End Sub

    ''' <summary>
    ''' Option clicks write their code into Compdata and save it at once; Activated reads the same
    ''' codes back.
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

    ''' <summary>
    ''' Enter records the value only when it is not blank. An untouched empty field therefore
    ''' compares equal on Leave, because VB treats Nothing and "" as equal, and nothing is saved.
    ''' </summary>
    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        If Trim(tbPerCont.Text) <> "" Then ActualValor1 = Trim(tbPerCont.Text)
    End Sub

    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        ' Any change, clearing the field included, saves all seven signer fields together through
        ' SavePersonaContacto; so does the next Leave after a failed save. The phone boxes save
        ' only an empty or complete number.
        If Trim(tbPerCont.Text) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then ActualValor3 = Trim(tbPerPos.Text)
    End Sub

    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave

        If Trim(tbPerPos.Text) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then ActualValor5 = Trim(mTelPCont.Text)
    End Sub

    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text) <> ActualValor5 Or ContactoPendiente) And (mTelPCont.Text.Length = 0 Or mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    ''' <summary>
    ''' Also wired to mNum4, but it always records and compares mPerPin's text, so leaving mNum4
    ''' saves only if mPerPin changed.
    ''' </summary>
    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter, mNum4.Enter
        If Trim(mPerPin.Text) <> "" Then ActualValor8 = Trim(mPerPin.Text)
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave, mNum4.Leave
        If Trim(mPerPin.Text) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then ActualValor2 = Trim(tbDuenoRep.Text)
    End Sub

    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub

    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If Trim(tbDuenoTit.Text) <> ActualValor6 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then ActualValor7 = Trim(mDuenoTel.Text)
    End Sub

    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text) <> ActualValor7 Or ContactoPendiente) And (mDuenoTel.Text.Length = 0 Or mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub

    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If Trim(tbNumPtin.Text) <> "" Then ActualValor4 = Trim(tbNumPtin.Text)
    End Sub

    ''' <summary>
    ''' The PTIN goes to DatosPrep and its own save, not to SysData.
    ''' </summary>
    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        If Trim(tbNumPtin.Text) <> ActualValor4 Then
            FilesDef.DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            FilesDef.DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub

    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all seven signer fields in one statement, then mirrors them into FilesDef.SysDatos
    ''' only after the update succeeds, so on error the in-memory copy keeps its previous values
    ''' and the next Leave of a signer field saves again.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Try
            ' There is no WHERE clause, so every SysData row receives these values.
            sql = "UPDATE SysData SET " &
                "DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, " &
                "PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
            Using cnn As New MySqlConnection(ConnString),
                  cmd As New MySqlCommand(sql, cnn)
                cmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
                cmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
                cmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
                cmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
                cmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
                cmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
                cmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
                cnn.Open()
                cmd.ExecuteNonQuery()
            End Using
            FilesDef.SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            FilesDef.SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            FilesDef.SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            FilesDef.SysDatos.sPerCont = Trim(tbPerCont.Text)
            FilesDef.SysDatos.sPerPosi = Trim(tbPerPos.Text)
            FilesDef.SysDatos.sTelPCont = Trim(mTelPCont.Text)
            FilesDef.SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False
        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            ContactoPendiente = True
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The year is re-read from the combo before each run. An answer of 255 left by NumeroEmpleados
    ''' or by a failed count query shows the no-employees message.
    ''' </summary>
    Private Sub rbT1_Click(sender As Object, e As EventArgs) Handles rbT1.Click
        AnoInUse = ComboBox1.Text
        Trm = 1
        PrepararSChoferil()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the portal login page in the default browser through the shell.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.trabajo.pr.gov/PSSCH/Identity/Account/Login")
    End Sub

    ''' <summary>
    ''' Same steps as rbT1_Click, for the second quarter.
    ''' </summary>
    Private Sub rbT2_Click(sender As Object, e As EventArgs) Handles rbT2.Click
        AnoInUse = ComboBox1.Text
        Trm = 2
        PrepararSChoferil()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Keeps tbRefe to digits only. At the first character outside ASCII 48 to 57 it drops the last
    ''' character and moves the caret to the end. The new Text raises this handler again, so the
    ''' scan repeats: pasting 1a23 becomes 1a2, then 1a, then 1.
    ''' </summary>
    Private Sub verifyNumber_TextChanged(sender As Object, e As EventArgs) Handles tbRefe.TextChanged

        ' Skipped while FlagStart is True.
        If FlagStart = True Then Exit Sub
        Dim length As Integer = Len(sender.Text)

        If length = 0 Then
        Else
            Dim lenght1 As Long = length
            x = 1
            Do While x <= lenght1

                c = Mid(sender.Text, x, 1)
                Dim number As Integer = Microsoft.VisualBasic.Asc(c)
                If number < 48 Or number > 57 Then
                    b = sender.text
                    ' Removes the last character, which is not necessarily the invalid one found.
                    sender.text = b.Substring(0, (length - 1))
                    sender.SelectionStart = sender.MaxLength
                    Exit Do
                End If
                x = x + 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Same steps as rbT1_Click, for the third quarter.
    ''' </summary>
    Private Sub rbT3_Click(sender As Object, e As EventArgs) Handles rbT3.Click
        AnoInUse = ComboBox1.Text
        Trm = 3
        PrepararSChoferil()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Saves a new non-blank chauffeur employer number. The in-memory value and label change first,
    ''' then every SysData row gets it; a failed update only shows the message, so memory keeps the
    ''' new value.
    ''' </summary>
    Private Sub TbNumPatEst_Leave(sender As Object, e As EventArgs) Handles tbNumPatEst.Leave

        If FilesDef.SysDatos.sNumPatSch <> tbNumPatEst.Text And Trim(tbNumPatEst.Text) <> "" Then
            FilesDef.SysDatos.sNumPatSch = tbNumPatEst.Text
            lbNumSChof.Text = tbNumPatEst.Text
            sql = "UPDATE SysData SET SysNSch=@SysNSch"
            Try
                Using cnn As New MySqlConnection(ConnString),
                      cmd As New MySqlCommand(sql, cnn)
                    cmd.Parameters.AddWithValue("@SysNSch", tbNumPatEst.Text)
                    cnn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                RenvoDor.Show(ex.Message, , "Atención")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stores the portal reference for the last processed year and quarter under form 6. It updates
    ''' when ExisteFilaRefe says a row exists; otherwise it inserts and sets ExisteFilaRefe so later leaves update. It
    ''' runs on every leave, even when the text is unchanged or empty.
    ''' </summary>
    Private Sub tbRefe_Leave(sender As Object, e As EventArgs) Handles tbRefe.Leave
        frm = 6
        Try
            Using cnn As New MySqlConnection(ConnString)
                cnn.Open()
                If ExisteFilaRefe = True Then
                    sql = "UPDATE PagosPlanillas SET CkNumero=@CkNumero WHERE Ano=@Ano AND Trim=@Trim AND Forma=@Forma"
                    Using cmd As New MySqlCommand(sql, cnn)
                        cmd.Parameters.AddWithValue("@CkNumero", Trim(tbRefe.Text))
                        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
                        cmd.Parameters.AddWithValue("@Trim", Trime)
                        cmd.Parameters.AddWithValue("@Forma", frm)
                        cmd.ExecuteNonQuery()
                    End Using
                Else
                    sql = "INSERT INTO PagosPlanillas (Ano, Trim, Forma, CkNumero) VALUES(@Ano,@Trim,@Forma,@CkNumero)"
                    Using cmd As New MySqlCommand(sql, cnn)
                        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
                        cmd.Parameters.AddWithValue("@Trim", Trime)
                        cmd.Parameters.AddWithValue("@Forma", frm)
                        cmd.Parameters.AddWithValue("@CkNumero", Trim(tbRefe.Text))
                        cmd.ExecuteNonQuery()
                    End Using
                    ExisteFilaRefe = True
                End If
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as rbT1_Click, for the fourth quarter.
    ''' </summary>
    Private Sub rbT4_Click(sender As Object, e As EventArgs) Handles rbT4.Click
        AnoInUse = ComboBox1.Text
        Trm = 4
        PrepararSChoferil()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The numeric-keypad plus key clears the phone field. Otherwise the text is copied into the
    ''' shared c before VerNumTelefono runs, and an answer of 255 afterwards clears the field and
    ''' keeps focus on it.
    ''' </summary>
    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp
        If e.KeyCode = Keys.Add Then
            sender.text = ""
            Exit Sub
        End If

        c = sender.text

        VerNumTelefono()
        If answer = 255 Then
            sender.text = ""
            sender.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' With ExcludePromptAndLiterals the text holds only the typed digits. Empty is accepted and
    ''' fewer than 10 digits is cleared; for example (123)-456-78 reads as 12345678, 8 digits, and
    ''' is cleared.
    ''' </summary>
    Private Sub CheckTelComplete(sender As Object, e As CancelEventArgs) Handles mTelPCont.Validating, mDuenoTel.Validating
        c = sender.text
        If c.Length = 0 Then
            Exit Sub
        End If
        If c.Length < 10 Then
            sender.text = ""
            sender.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the whole quarter: it checks the employer number, counts employees per month,
    ''' sets tr1 and tr2, sums deductions into TSChofR and the amount, counts payroll dates, loads
    ''' any saved reference and exports the Excel list. Results stay cleared when the quarter has no
    ''' employees or no deductions.
    ''' </summary>
    Private Sub PrepararSChoferil()
        ' lbNumSChof is filled from SysDatos on activation; blank means no chauffeur employer
        ' number is stored.
        If lbNumSChof.Text = "" Then
            ResetOption()
            TSema = 0
            MsgId = "FaltaNumPatSch"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ClearScreen()
        ClearTotales()
        NumeroEmpleados()
        ' With no employees in any month of the quarter it stops here, leaving answer = 255 for
        ' the caller.
        If answer = 255 Then Exit Sub

        ' First and last month of the quarter. Trm 3 gives months 7 and 9, so in 2024 tr1 =
        ' 20240701 and tr2 = 20240930. DaysInMonth supplies the right last day, including 28 or 29
        ' for February.
        Dim mi As Integer = ((Trm - 1) * 3) + 1
        Dim mf As Integer = mi + 2

        tr1 = AnoInUse + mi.ToString("00") + "01"
        tr2 = AnoInUse + mf.ToString("00") + Date.DaysInMonth(AnoInUse, mf).ToString("00")
        ' Trime keeps the quarter as text for the file name and PagosPlanillas.
        Trime = Trm
        f = tr2

        ReadPorcientosSegunFecha()

        ' TSChofR must start at 0 because GetCantidadPorMes adds each month into it, with valor1
        ' set to yyyyMM for that month.
        TSChofR = 0
        For i As Integer = mi To mf
            valor1 = AnoInUse + i.ToString("00")
            GetCantidadPorMes()
        Next

        ' Zero deductions clears everything, including the month counts just shown, and skips the
        ' export.
        If TSChofR <= 0 Then
            ClearScreen()
            mNom.Text = ""
        Else
            ' For example, month sums of 6.00, 5.50 and 6.50 give TSChofR = 12 + 11 + 13 = 36 and
            ' Amt = 36 times 1.6 = 57.60.
            valcal = TSChofR * 1.6
            Amt = Math.Round(valcal, 2)
            If TSChofR > 0 Then
                un01.Value = TSChofR
                un02.Value = Amt
            Else
                un01.Value = Nothing
                un02.Value = Nothing
            End If
            ' mNom shows the number of distinct payroll dates in the quarter, or stays blank when
            ' there are none.
            SearchTotalNominas()
            If TSemanas > 0 Then
                mNom.Text = TSemanas
            Else
                mNom.Text = ""
            End If

            ' A missing row and a failed lookup both leave tbRefe blank and ExisteFilaRefe False, so the
            ' next tbRefe_Leave inserts.
            Try
                Database.sql = "SELECT CkNumero FROM PagosPlanillas " &
                               "WHERE Forma=@Forma AND Ano=@Ano AND Trim=@Trim " &
                               "LIMIT 1"
                Using cnn As New MySqlConnection(ConnString)
                    Using cmd As New MySqlCommand(Database.sql, cnn)
                        cmd.Parameters.AddWithValue("@Forma", 6)
                        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
                        cmd.Parameters.AddWithValue("@Trim", Trime)
                        cnn.Open()
                        Dim result As Object = cmd.ExecuteScalar()
                        If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                            tbRefe.Text = result.ToString()
                            ExisteFilaRefe = True
                        Else
                            tbRefe.Text = ""
                            ExisteFilaRefe = False
                        End If
                    End Using
                End Using
            Catch ex As Exception
                tbRefe.Text = ""
                ExisteFilaRefe = False
            End Try
            ' The Excel export runs after every successful quarter calculation.
            SetDirMagneticoExcel()
        End If
    End Sub

    ''' <summary>
    ''' Counts distinct FechaNM values between tr1 and tr2, which counts payroll runs, not
    ''' employees; tr1 and tr2 must be set first.
    ''' </summary>
    Private Sub SearchTotalNominas()
        TSemanas = 0
        sql = "SELECT COUNT(DISTINCT FechaNM) FROM Nominas WHERE FechaNM>=@Desde AND FechaNM<=@Hasta"
        Try
            Using conn As New MySqlConnection(ConnString)
                Using cmd As New MySqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@Desde", tr1)
                    cmd.Parameters.AddWithValue("@Hasta", tr2)
                    conn.Open()
                    TSemanas = CType(cmd.ExecuteScalar(), Integer)
                End Using
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Adds one month of DedSegChof into TSChofR. LEFT(FechaNM,6) matches the yyyyMM in valor1, and
    ''' COALESCE turns an empty month into 0. Each month's sum is divided by 0.5 before adding, so
    ''' 5.50 adds 11. A failed query sets answer = 255, but the caller's loop still runs the other
    ''' months.
    ''' </summary>
    Private Sub GetCantidadPorMes()
        sql = "SELECT COALESCE(SUM(DedSegChof),0) AS TSChofP FROM Nominas WHERE LEFT(FechaNM,6)=@AnoMes AND DedSegChof>0"

        Try
            Using conn As New MySqlConnection(ConnString)
                Using cmd As New MySqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@AnoMes", valor1)
                    conn.Open()
                    Dim result As Object = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        TSChofR += CDbl(result) / 0.5
                    End If
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills mNum1 to mNum3 with distinct employee counts for the three months. mNum4 gets their
    ''' average over the months that have any, using Math.Round's default banker's rounding: 10, 0
    ''' and 12 give 22 / 2 = 11, while 10 and 11 give 10.5, which rounds to 10. answer is reset
    ''' first and set to 255 only when all three months are empty.
    ''' </summary>
    Private Sub NumeroEmpleados()
        answer = 0
        Dim mi, mt, mf As Integer
        Dim cntem As Integer = 0

        Select Case Trm
            Case 1
                mi = 1 : mt = 2 : mf = 3
            Case 2
                mi = 4 : mt = 5 : mf = 6
            Case 3
                mi = 7 : mt = 8 : mf = 9
            Case 4
                mi = 10 : mt = 11 : mf = 12
        End Select
        '--------------------------------------
        valor1 = AnoInUse + mi.ToString("00") + "01"
        valor3 = AnoInUse + mi.ToString("00") + Date.DaysInMonth(AnoInUse, mi).ToString("00")
        GetNumeroEmpleado()
        mNum1.Text = Temp
        '--------------------------------------
        valor1 = AnoInUse + mt.ToString("00") + "01"
        valor3 = AnoInUse + mt.ToString("00") + Date.DaysInMonth(AnoInUse, mt).ToString("00")
        GetNumeroEmpleado()
        mNum2.Text = Temp
        '--------------------------------------
        valor1 = AnoInUse + mf.ToString("00") + "01"
        valor3 = AnoInUse + mf.ToString("00") + Date.DaysInMonth(AnoInUse, mf).ToString("00")
        GetNumeroEmpleado()
        mNum3.Text = Temp
        '--------------------------------------
        Temp = 0
        If Val(mNum1.Text) > 0 Then
            Temp += Val(mNum1.Text)
            cntem += 1
        End If
        If Val(mNum2.Text) > 0 Then
            Temp += Val(mNum2.Text)
            cntem += 1
        End If
        If Val(mNum3.Text) > 0 Then
            Temp += Val(mNum3.Text)
            cntem += 1
        End If
        '--------------------------------------
        If cntem > 0 Then
            mNum4.Text = Math.Round(Temp / cntem, 0)
        Else
            mNum4.Text = ""
            answer = 255
        End If
    End Sub

    ''' <summary>
    ''' Counts distinct CodigoNM in the valor1 to valor3 range set by the caller. Temp is zeroed
    ''' first, so a failed query leaves 0 for that month.
    ''' </summary>
    Private Sub GetNumeroEmpleado()
        Temp = 0
        sql = "SELECT COUNT(DISTINCT CodigoNM) FROM Nominas WHERE FechaNM>=@Desde AND FechaNM<=@Hasta"
        Try
            Using conn As New MySqlConnection(ConnString)
                Using cmd As New MySqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@Desde", valor1)
                    cmd.Parameters.AddWithValue("@Hasta", valor3)
                    conn.Open()
                    Temp = CType(cmd.ExecuteScalar(), Integer)
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' A new year invalidates any shown quarter, so totals and quarter buttons are cleared.
    ''' AnoDefault keeps the year for the next time the year list is filled.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged

        ClearScreen()
        ResetOption()
        Me.Refresh()
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse

        tbPerCont.Focus()

    End Sub

    ''' <summary>
    ''' Exports one row per employee with chauffeur deductions between tr1 and tr2 to a new workbook
    ''' at
    ''' Udir\ExcelSegChof\&lt;employer&gt;\&lt;year&gt;\SegChof-&lt;employer&gt;-&lt;year&gt;-Trim&lt;quarter&gt;
    ''' plus ExcelExt; for example, PATRONO, 2024, quarter 3 and .xlsx give
    ''' SegChof-PATRONO-2024-Trim3.xlsx. L3 releases Excel after an early stop, and L4 closes the
    ''' workbook unsaved when flagg is 1.
    ''' </summary>
    Private Sub SetDirMagneticoExcel()
        ' With no Excel file extension set, nothing is exported.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        v = Udir & "\ExcelSegChof\"
        ' flagg is cleared here and tested for each employee; a value of 1 cancels the export
        ' through L4.
        flagg = 0
        If Not System.IO.Directory.Exists(v) Then System.IO.Directory.CreateDirectory(v)

        v = v & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\"
        FDer = v
        If Not System.IO.Directory.Exists(v) Then System.IO.Directory.CreateDirectory(v)

        v = v & "SegChof-" & FilesDef.SysDatos.sNombrePat & "-" & AnoInUse & "-Trim" & Trime & "." & ExcelExt
        ' If an exclusive read-write open of the existing file fails, another process holds it and
        ' the export stops through L3.
        If System.IO.File.Exists(v) Then
            Try
                Dim archivo As Short
                archivo = FreeFile()
                FileOpen(archivo, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(archivo)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo L3

            End Try
        End If

        ' An answer of 0 from the overwrite prompt cancels and clears the screen; an answer of 1
        ' deletes the old file first.
        If System.IO.File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                ClearScreen()
                ResetOption()
                GoTo L3
            End If

            If answer = 1 Then
                System.IO.File.Delete(v)
            End If
        End If
        FileToSave = v

        Dim ds As New DataSet("Empleados")

        Dim conn As MySqlConnection = New MySqlConnection(ConnString)
        Dim objCmd As MySqlCommand = New MySqlCommand("SELECT * FROM Empleados", conn)

        ' i3 is the next sheet row; data starts at row 1 with no header.
        i3 = 1
        Application.DoEvents()
        If flagi = True Then Exit Sub

        ' An error from here to the end of the loop shows its message, releases the reader,
        ' connection and progress window, and leaves through L3, which closes Excel unsaved.
        Try
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.Workbooks.Add
        oSheet = oExcel.Worksheets(1)
        Application.DoEvents()

        ' Se utiliza una forma distinta para saber el total de empleados
        ' para evitar problemas al procesar
        ds = New DataSet("Empleados")

        conn = New MySqlConnection(ConnString)
        objCmd = New MySqlCommand("SELECT * FROM Empleados", conn)

        conn.Open()
        Using da As New MySqlDataAdapter(objCmd)
            da.Fill(ds)
            Dim dataRows As DataRowCollection = ds.Tables(0).Rows
            b = dataRows.Count
        End Using
        conn.Close()
        ' EmpLista collects the codes of employees written to the sheet.
        EmpLista.Clear()

        ProcessDialog.ShowProcess()

        For Each row As DataRow In ds.Tables(0).Rows
            ' TSema restarts at 0 for each employee, so the cap applies per person.
            TSema = 0
            CodigoActual = row.Item("Codigo")

            ProcessDialog.Label1.Text = CodigoActual
            ProcessDialog.Refresh()
            Application.DoEvents()

            If flagg = 1 Then GoTo L4

            ' One query per employee; the connection is opened here and closed at L1 on each pass.
            sql = "SELECT COUNT(*) AS Cnt, SUM(DedSegChof) AS TSChofP FROM Nominas " &
                    "WHERE CodigoNM=@Codigo AND FechaNM BETWEEN @Desde AND @Hasta AND DedSegChof>0"
            conn.Open()

            ' Crear el comando y asociarlo a la conexión
            Dim cmd As New MySqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@Codigo", CodigoActual)
            cmd.Parameters.AddWithValue("@Desde", tr1)
            cmd.Parameters.AddWithValue("@Hasta", tr2)
            rd = cmd.ExecuteReader()
            Try
                rd.Read()
                Temp = rd("Cnt")
                ' An employee with no deduction rows is skipped. A NULL sum or any other read
                ' error also lands at L1 through the Catch.
                If Temp = 0 Then GoTo L1

                ' Weeks are the deduction sum divided by 0.5, capped at 14: 6.50 gives 13, and
                ' 8.00 gives 16, which is cut to 14.
                TSChofR = rd("TSChofP") / 0.5
                If TSChofR > TSema Then
                    TSema = TSChofR
                End If
                If TSema > 14 Then TSema = 14
                EmpLista.Add(CodigoActual)
            Catch
                GoTo L1
            End Try

            Em1 = row.Item("Nombre")
            Em2 = row.Item("Inicial")
            Em3 = row.Item("ApellidoPat")
            Em4 = row.Item("ApellidoMat")

            ESs = ParseChar(row.Item("SegSoc"), "_")

            ELi = row.Item("Licencia")

            ' The leading apostrophe makes Excel store each cell as text, which keeps leading
            ' zeros. Columns: A Social Security, B name, C initial, D paternal surname, E maternal
            ' surname, F license, G weeks.
            oSheet.Range("A" & i3).Value = ("'" & ESs)
            oSheet.Range("B" & i3).Value = ("'" & Em1)
            oSheet.Range("C" & i3).Value = ("'" & Em2)
            oSheet.Range("D" & i3).Value = ("'" & Em3)
            oSheet.Range("E" & i3).Value = ("'" & Em4)
            oSheet.Range("F" & i3).Value = ("'" & ELi)
            oSheet.Range("G" & i3).Value = ("'" & TSema)

            i3 += 1

' Every employee, written or skipped, passes here, so its reader and connection are released
' before the next one.
L1:
            rd.Dispose()
            conn.Close()
        Next
        Catch ex As Exception
            If rd IsNot Nothing Then rd.Dispose()
            conn.Close()
            ProcessDialog.HideProcess()
            RenvoDor.Show(ex.Message, , "Atención")
            GoTo L3
        End Try
        ProcessDialog.HideProcess()
        ' SaveAs uses FileToSave, the path checked above and cleared of any old copy.
        oBook.SaveAs(FileToSave)
        oBook.Close()
        oBook = Nothing

        oExcel.quit()
        oExcel = Nothing

        mSem.Text = TSema

        ' b carries the export folder for the completion message.
        b = FDer
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
        Refresh()
        Exit Sub
        '----------------------------------------
L3:
        ' Releases whichever COM objects exist and ignores cleanup errors, since an early stop can
        ' happen before or after Excel starts.
        Try
            ProcessDialog.HideProcess()
            If oSheet IsNot Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
                oSheet = Nothing
            End If
            If oBook IsNot Nothing Then
                oBook.Close(False)
                Runtime.InteropServices.Marshal.ReleaseComObject(oBook)
                oBook = Nothing
            End If
            If oExcel IsNot Nothing Then
                oExcel.Quit()
                Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                oExcel = Nothing
            End If
        Catch
        End Try

        Refresh()
        Exit Sub
' Cancel path: the workbook is closed unsaved (False, so Excel does not ask to save it), the
' screen is reset and FileToSave is emptied.
L4:
        oBook.Close(False)
        oBook = Nothing

        oExcel.quit()
        oExcel = Nothing

        ClearScreen()
        ResetOption()

        ProcessDialog.HideProcess()
        FileToSave = ""

        b = FDer
        MsgId = "FinExpCancelar"
        ErrMsgDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes a fixed-layout text file, SegChof_&lt;employer&gt;.txt under
    ''' Udir\SegChof-Magnetico\&lt;employer&gt;\&lt;year&gt;\, one line per employee. Each line starts
    ''' with the chauffeur employer number and the employer name padded with spaces and passed
    ''' through aleft with 75, then the Social Security number, name fields padded to 30, 1, 30 and
    ''' 30, the license padded to 7, a two-digit week count, the quarter digit and the year.
    ''' </summary>
    Private Sub SetDirParaMagneticoSC()
        ' answer starts at 255 so an early exit reports failure; it is set to 0 once the file is
        ' open.
        answer = 255
        flagg = 0
        EmpLista.Clear()

        b = "SegChof_" & FilesDef.SysDatos.sNombrePat & ".txt"
        v = Udir & "\SegChof-Magnetico\" & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\"
        FDer = v
        If Not System.IO.Directory.Exists(v) Then System.IO.Directory.CreateDirectory(v)
        v = v & b

        If System.IO.File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' Declining the overwrite closes Fi and leaves answer = 255.
            If answer = 0 Then
                answer = 255
                FileClose(Fi)
                Exit Sub
            End If

            ' If deleting the old file fails, the method stops with answer = 255.
            Try
                If answer = 1 Then
                    System.IO.File.Delete(v)
                End If
            Catch
                MsgId = "ArchivoEnUso"
                ErrMsgDialog.ShowDialog()
                answer = 255
                Exit Sub
            End Try
        End If

        FileClose(Fi)
        Fi = FreeFile()
        FileOpen(Fi, v, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)

        ' Quarter bounds come from the checked radio button here, and ib holds the quarter digit
        ' written at the end of each line.
        If rbT1.Checked Then
            tr1 = AnoInUse & "0101"
            tr2 = AnoInUse & "0331"
            ib = "1"
        End If

        If rbT2.Checked Then
            tr1 = AnoInUse & "0401"
            tr2 = AnoInUse & "0630"
            ib = "2"
        End If

        If rbT3.Checked Then
            tr1 = AnoInUse & "0701"
            tr2 = AnoInUse & "0930"
            ib = "3"
        End If

        If rbT4.Checked Then
            tr1 = AnoInUse & "1001"
            tr2 = AnoInUse & "1231"
            ib = "4"
        End If

        Dim ds As New DataSet("Empleados")

        Dim conn As MySqlConnection = New MySqlConnection(ConnString)
        Dim objCmd As MySqlCommand = New MySqlCommand("SELECT * FROM Empleados", conn)

        ProcessDialog.ShowProcess()

        answer = 0

        vl = ""
        '---------------------------------------------------------
        b1 = FilesDef.SysDatos.sNumPatSch
        vl = b1
        '---------------------------------------------------------
        b1 = FilesDef.SysDatos.sNombrePat + Space(75)
        b1 = aleft(b1, 75)
        vl = vl & b1
        Dim Encabezado As String = vl
        '---------------------------------------------------------
        ds = New DataSet("Empleados")

        conn = New MySqlConnection(ConnString)
        objCmd = New MySqlCommand("SELECT * FROM Empleados", conn)

        ' An error from here to the end of the loop shows its message and releases the reader,
        ' connection, file and progress window, leaving answer at 255.
        Try
        conn.Open()
        Using da As New MySqlDataAdapter(objCmd)
            da.Fill(ds)
            Dim dataRows As DataRowCollection = ds.Tables(0).Rows
            b = dataRows.Count
        End Using
        conn.Close()

        cuy = 494
        x = 0
        i4 = 10
        '-------------------------------------------------------
        For Each row As DataRow In ds.Tables(0).Rows
            TSema = 0
            CodigoActual = row.Item("Codigo")
            ProcessDialog.Label1.Text = CodigoActual
            ProcessDialog.Refresh()
            Application.DoEvents()
            ' flagg = 1 cancels through L3, which closes the file and resets the screen.
            If flagg = 1 Then GoTo L3

            Em1 = row.Item("Nombre")
            Em2 = row.Item("Inicial")
            Em3 = row.Item("ApellidoPat")
            Em4 = row.Item("ApellidoMat")
            ESs = ParseChar(row.Item("SegSoc"), "_")
            ELi = row.Item("Licencia")

            conn.Open()
            Dim cmd As MySqlCommand = New MySqlCommand
            cmd.Connection = conn

            ' Selecciona el contador de record y el total de salario reportable
            sql = "SELECT COUNT(*) AS Cnt, SUM(DedSegChof) AS TSChofP FROM Nominas " &
                    "WHERE CodigoNM=@Codigo AND FechaNM BETWEEN @Desde AND @Hasta AND DedSegChof>0"

            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@Codigo", CodigoActual)
            cmd.Parameters.AddWithValue("@Desde", tr1)
            cmd.Parameters.AddWithValue("@Hasta", tr2)
            rd = cmd.ExecuteReader()
            Try
                rd.Read()
                Temp = rd("Cnt")
                If Temp = 0 Then GoTo L1

                TSChofR = rd("TSChofP") / 0.5
                If TSChofR > TSema Then
                    TSema = TSChofR
                End If
                If TSema > 14 Then TSema = 14
                EmpLista.Add(CodigoActual)
            Catch
                GoTo L1
            End Try

            vl = Encabezado & ESs

            Em1 = Em1 + Space(30)
            Em1 = aleft(Em1, 30)
            vl = vl & Em1

            Em2 = Em2 + Space(1)
            Em2 = aleft(Em2, 1)
            vl = vl & Em2

            Em3 = Em3 + Space(30)
            Em3 = aleft(Em3, 30)
            vl = vl & Em3

            Em4 = Em4 + Space(30)
            Em4 = aleft(Em4, 30)
            vl = vl & Em4

            ELi = ELi + Space(7)
            ELi = aleft(ELi, 7)
            vl = vl & ELi

            ' The employee's capped week count is prefixed with 00 and passed through aRight with
            ' 2, so 9 weeks go in as 09.
            f = "00" & Trim(Str(TSema))
            f = aRight(f, 2)
            vl = vl & f

            vl = vl & ib
            vl = vl & AnoInUse
            PrintLine(Fi, vl)
' Reader and connection are released for every employee, including skipped ones.
L1:
            rd.Dispose()
            conn.Close()
        Next
        Catch ex As Exception
            If rd IsNot Nothing Then rd.Dispose()
            conn.Close()
            FileClose(Fi)
            ProcessDialog.HideProcess()
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try
        mSem.Text = TSema
        FileClose(Fi)
        ProcessDialog.HideProcess()
        b = FDer
        MsgId = "FinExpRegular"
        ErrMsgDialog.ShowDialog()
        Exit Sub
L3:
        '----------------------------------------
        FileClose(Fi)
        ClearScreen()
        ResetOption()
        ProcessDialog.HideProcess()
        b = FDer
        MsgId = "FinExpCancelar"
        ErrMsgDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' The checkbox state is saved as 1 or 0 in ssImpPerDiscutir, and Activated re-checks the box
    ''' from that value.
    ''' </summary>
    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        If ck3.Checked = True Then
            FilesDef.Compdata.ssImpPerDiscutir = 1
        Else
            FilesDef.Compdata.ssImpPerDiscutir = 0
        End If

        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' ImpFecHoy is reset to 0, set to 1 only when checked, and then saved.
    ''' </summary>
    Private Sub ck4_Click(sender As Object, e As EventArgs) Handles ck4.Click
        FilesDef.Compdata.ImpFecHoy = 0
        If ck4.Checked = True Then FilesDef.Compdata.ImpFecHoy = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' Forzar Planilla lets the user type the totals and month counts by hand. Checking unlocks
    ''' mSem, un01, un02 and mNum1 to mNum3 with a beige background; unchecking locks them and
    ''' restores the designer colours. Results and quarter are cleared both ways, so computed and
    ''' typed values never mix. mNum4 stays read-only and is recomputed by SumarEmpleados.
    ''' </summary>
    Private Sub ck5_Click(sender As Object, e As EventArgs) Handles ck5.Click
        ClearScreen()
        ResetOption()

        If ck5.Checked = True Then
            mSem.ReadOnly = False
            un01.ReadOnly = False
            un02.ReadOnly = False
            mSem.TabStop = True
            un01.TabStop = True
            un02.TabStop = True

            un01.Appearance.BackColor = Color.Beige
            un02.Appearance.BackColor = Color.Beige
            mSem.BackColor = Color.Beige

            mNum1.ReadOnly = False
            mNum2.ReadOnly = False
            mNum3.ReadOnly = False
            mNum1.TabStop = True
            mNum2.TabStop = True
            mNum3.TabStop = True

            un01.Focus()
        Else
            mSem.ReadOnly = True
            un01.ReadOnly = True
            un02.ReadOnly = True
            mSem.TabStop = False
            un01.TabStop = False
            un02.TabStop = False

            un01.Appearance.BackColor = Color.LightGreen
            un02.Appearance.BackColor = Color.LightGreen
            mSem.BackColor = Color.PowderBlue

            mNum1.ReadOnly = True
            mNum2.ReadOnly = True
            mNum3.ReadOnly = True
            mNum1.TabStop = False
            mNum2.TabStop = False
            mNum3.TabStop = False
        End If
    End Sub

    ''' <summary>
    ''' Selects all text when the sender is an Infragistics numeric or currency editor; skipped
    ''' while FlagStart is True.
    ''' </summary>
    Private Sub Generic_Enter(sender As Object, e As EventArgs) Handles mNum1.Enter, mNum2.Enter, mNum3.Enter
        If FlagStart = True Then Exit Sub
        If TypeOf sender Is UltraNumericEditor Then
            Dim uNE As UltraNumericEditor = CType(sender, UltraNumericEditor)
            If uNE IsNot Nothing Then uNE.Editor.SelectAll()
        ElseIf TypeOf sender Is UltraCurrencyEditor Then
            Dim UltraCurrencyEditor As UltraCurrencyEditor = CType(sender, UltraCurrencyEditor)
            If UltraCurrencyEditor IsNot Nothing Then UltraCurrencyEditor.Editor.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Enter behaves like Tab, so the month counts can be typed one after another.
    ''' </summary>
    Private Sub Return_KeyDown(sender As Object, e As KeyEventArgs) Handles mNum1.KeyDown, mNum2.KeyDown, mNum3.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            sender.value = "0"
            SendKeys.Send("{TAB}")
        Else
            If Trim(sender.text) = "." Then sender.value = 0
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each key released in a month count refreshes the average in mNum4.
    ''' </summary>
    Private Sub SumEmp(sender As Object, e As KeyEventArgs) Handles mNum1.KeyUp, mNum2.KeyUp, mNum3.KeyUp
        SumarEmpleados()
    End Sub

    ''' <summary>
    ''' Unlike NumeroEmpleados, this always divides by 3, empty months included: 10, 0 and 12 give
    ''' 22 / 3 = 7.33, shown as 7. A quarter with employees that still rounds to 0, such as 1, 0 and
    ''' 0, shows 1 instead.
    ''' </summary>
    Private Sub SumarEmpleados()
        Temp = Val(mNum1.Text) + Val(mNum2.Text) + Val(mNum3.Text)
        valz3 = (Temp / 3)
        b = Math.Round(CDec(valz3), 0)
        mNum4.Text = b

        If Temp > 0 And b < 1 Then
            mNum4.Text = 1
        End If
    End Sub

End Class
