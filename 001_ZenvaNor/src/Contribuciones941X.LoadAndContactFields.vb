Imports System.ComponentModel
Imports MySqlConnector
Imports Newtonsoft.Json
Partial Public Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection string is read once, when the form is constructed, and is shared by every
    ''' query and update on this form.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    Private ec As Boolean = False

    ''' <summary>
    ''' ReSize1 is switched on with the form as its host container right after the designer has
    ''' built the controls, so it can act on the complete control set.
    ''' </summary>
    Public Sub New()

        ' This call is required by the InitializeComponent ().
        InitializeComponent()

        ' Add code any to run after being initialized by InitializeComponent ().
        ReSize1.Enabled = True
        ReSize1.HostContainer = Me
    End Sub

    ''' <summary>
    ''' The form is maximized as soon as its window handle exists, before Load runs.
    ''' </summary>
    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' FlagStart stays True for the whole of Load so that Generic_Enter skips selecting text while
    ''' fields are filled and focus is set. It is cleared only at the end of this method.
    ''' </summary>
    Public Sub _Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Variables.UseForm = "Contribuciones941X"
        Variables.FlagStart = True
        ' Panel1 is docked at the top without scrolling and Panel2 fills the rest with scrolling,
        ' so the upper area stays in place while the lower area scrolls.
        Panel1.Dock = DockStyle.Top
        Panel1.AutoScroll = False
        Panel2.Dock = DockStyle.Fill
        Panel2.AutoScroll = True
        ' The VB array bound is the upper index, so this creates 101 empty slots, numbered 0 to
        ' 100.
        Variables.vlr = New String(100) {}
        ClearScreen()

        ' Stored setting to button: 0 checks rbE3, 1 checks rbE1 and 2 checks rbE2; any other
        ' value leaves all three unchecked. The rbE click handlers write these same numbers back.
        If FilesDef.Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        ' 0 checks rbF1 and 1 checks rbF2, matching what rbF1_Click and rbF2_Click store.
        If FilesDef.Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If FilesDef.Compdata.ssImpPersCont = 1 Then rbF2.Checked = True

        tbPerCont.Text = Trim(FilesDef.SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(FilesDef.SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(FilesDef.SysDatos.sPerPosi)
        mPerPin.Text = Trim(FilesDef.SysDatos.sPerPin)
        ' Unlike the other fields, the PTIN comes from DatosPrep and is not trimmed.
        ' tbNumPtin_Leave writes it back to that file, not to the database.
        tbNumPtin.Text = FilesDef.DatosPrep.EspPTIN
        mTelPCont.Text = Trim(FilesDef.SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(FilesDef.SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(FilesDef.SysDatos.sDuenoTel)

        Me.Text = FilesDef.SysDatos.sNombrePat
        ' The year list is loaded on the first timer tick, after Load has returned, and
        ' Timer1_Tick turns the timer off so this happens only once.
        Timer1.Enabled = True
        ' KeyPreview lets the form see key events before the focused control does.
        KeyPreview = True
        mFecImp.Focus()
        Variables.FlagStart = False

    End Sub

    ''' <summary>
    ''' Controls holds only the form's direct children, so these two loops reset only numeric
    ''' editors and check boxes placed straight on the form, not ones inside Panel1 or Panel2.
    ''' </summary>
    Private Sub ClearScreen()

        For Each ctrl As Control In Controls
            If TypeOf ctrl Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then DirectCast(ctrl, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 0
        Next

        For Each frm2 As Control In Controls
            If TypeOf frm2 Is CheckBox Then DirectCast(frm2, CheckBox).Checked = False
        Next


        ' The ten detail text boxes are cleared by name, so they are emptied wherever they sit.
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
    ''' The timer is disabled before loading so that a slow database call cannot let a second tick
    ''' start a second load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        LoadInformation()

    End Sub


    Private Sub LoadInformation()
        GetAnoMasReciente()
        Me.Cursor = Cursors.Default
        ' un01 gets a light green background once the year list has been loaded.
        un01.Appearance.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Reads the newest and oldest FechaNM in Nominas and fills ComboBox1 with every year from the
    ''' newest down to the oldest. It then selects the remembered default year, or the newest year
    ''' when no default is set.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim i As String

        Database.sql = "SELECT Max(FechaNM) AS FechaMayor," & _
                      " Min(FechaNM) AS FechaMenor " & _
                      "FROM Nominas"
        Try
            Using cn As MySqlConnection = New MySqlConnection(ConnString)
                cn.Open()
                Using cm As MySqlCommand = New MySqlCommand(Database.sql, cn)
                    Using rd As MySqlDataReader = cm.ExecuteReader
                        If rd.Read Then
                            Variables.FechaMasReciente = rd("FechaMayor").ToString()
                            ' The first four characters of the date text are taken as the year,
                            ' both here and for valor1 and valor2 below.
                            Variables.AnoInUse = Mid(Variables.FechaMasReciente, 1, 4)
                            Variables.FechaMasVieja = rd("FechaMenor").ToString()
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On a database error the message is shown, answer is set to 255 and the method
            ' returns before the year list is filled or the print font is set.
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            Variables.answer = 255

            Exit Sub
        End Try


        If Trim(Variables.FechaMasReciente) = "" OrElse Trim(Variables.FechaMasVieja) = "" Then GoTo 11
        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        i = Variables.AnoInUse
        ' i is a string, so these comparisons and the subtraction rely on implicit numeric
        ' conversion. Example: newest 2024 and oldest 2021 give the bound 2020, and the loop adds
        ' 2024, 2023, 2022 and 2021 in that order, so index 0 is always the newest year.
        Do While i > (Variables.valor2 - 1)
            ComboBox1.Items.Add(i)
            i = i - 1
        Loop
        ' A default year set earlier in the session wins and also becomes AnoInUse. Without one,
        ' the newest year is selected and saved as the default for next time.
        If Variables.AnoDefault <> "" Then
            ComboBox1.Text = Variables.AnoDefault '  / Como string
            Variables.AnoInUse = Variables.AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            Variables.AnoDefault = ComboBox1.Text '  / Como string
        End If
11:
        ' The print font is built from the typeface name and point size stored in the company
        ' settings.
        PrintForms.FontDef = New Font(FilesDef.Compdata.CkFuentes, CSng(FilesDef.Compdata.CkPitchs))
    End Sub

    ''' <summary>
    ''' Selects the whole content of a numeric or currency editor on entry, so typing replaces the
    ''' value instead of adding to it. The detail text boxes are also wired here but are neither
    ''' editor type, so nothing happens for them.
    ''' </summary>
    Private Sub Generic_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        un01.Enter, un02.Enter,
        un03.Enter, un04.Enter,
        un05.Enter, un06.Enter,
        un07.Enter, un08.Enter,
        un09.Enter, un12.Enter,
        un13.Enter, un14.Enter,
        unD01.Enter, unD02.Enter,
        unD03.Enter, unD04.Enter,
        unD05.Enter, unD06.Enter,
        unD07.Enter, unD08.Enter,
        unD09.Enter, unD12.Enter,
        unD13.Enter, unD14.Enter,
        unC01.Enter, unC02.Enter,
        unC03.Enter, unC04.Enter,
        unC05.Enter, unC06.Enter,
        unC07.Enter, unC08.Enter,
        unC09.Enter, unC12.Enter,
        unC13.Enter, unC14.Enter,
        unE02.Enter, unE03.Enter,
        unE04.Enter, unE05.Enter,
        unE06.Enter, unE07.Enter,
        unE08.Enter, unE09.Enter,
        unE12.Enter, unE13.Enter,
        unE14.Enter, unE14a.Enter,
        tbDet01.Enter, tbDet02.Enter,
        tbDet03.Enter, tbDet04.Enter,
        tbDet05.Enter, tbDet06.Enter,
        tbDet07.Enter, tbDet08.Enter,
        tbDet09.Enter, tbDet10.Enter

        ' This does nothing while Load is running, when FlagStart is True.
        If Variables.FlagStart Then Exit Sub
        If TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
            Dim mctrl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            mctrl = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            If mctrl IsNot Nothing Then
                mctrl.Editor.SelectAll()
            End If
        ElseIf TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraCurrencyEditor Then
            Dim mctrl As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
            mctrl = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraCurrencyEditor)
            If mctrl IsNot Nothing Then
                mctrl.Editor.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' sender is used late-bound, so value and text are looked up on the actual control at run
    ''' time.
    ''' </summary>
    Private Sub Return_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        un02.KeyDown, un03.KeyDown,
        un07.KeyDown, un08.KeyDown,
        un09.KeyDown, un12.KeyDown,
        un13.KeyDown, un14.KeyDown,
        unC01.KeyDown, unC02.KeyDown,
        unC03.KeyDown, unC04.KeyDown,
        unC05.KeyDown, unC06.KeyDown,
        unC07.KeyDown, unC08.KeyDown,
        unC09.KeyDown, unC12.KeyDown,
        unC13.KeyDown, unC14.KeyDown,
        tbDet01.KeyDown, tbDet02.KeyDown,
        tbDet03.KeyDown, tbDet04.KeyDown,
        tbDet05.KeyDown, tbDet06.KeyDown,
        tbDet07.KeyDown, tbDet08.KeyDown,
        tbDet09.KeyDown, tbDet10.KeyDown

        ' Delete resets the field to zero and moves on with a simulated Tab.
        If e.KeyCode = Keys.Delete Then
            sender.value = ("0")

            SendKeys.Send("{TAB}")
        Else
            ' A field holding only a decimal point becomes 0. Enter then acts like Tab to move to
            ' the next field.
            If Trim(sender.text) = "." Then sender.value = 0
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Each print-option button stores its code in Compdata and writes the settings file at once,
    ''' so the choice is kept without any separate save step.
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
    ''' Same pattern as the other option buttons, storing 0, 1 or 2 in ssMensOBiSemanal and saving
    ''' Compdata.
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
    ''' The snapshot is taken only when the field is not blank, so entering a blank field keeps
    ''' whatever value was recorded earlier.
    ''' </summary>
    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        If Trim(tbPerCont.Text) <> "" Then ActualValor1 = Trim(tbPerCont.Text)
    End Sub

    ''' <summary>
    ''' Saves only when the trimmed text differs from the snapshot or the last save failed. The
    ''' snapshot is then updated, so leaving again without editing does not write a second time.
    ''' The phone boxes save only an empty or complete number.
    ''' </summary>
    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        If Trim(tbPerCont.Text) = ActualValor1 And Not ContactoPendiente Then Exit Sub
        SavePersonaContacto()
        ActualValor1 = Trim(tbPerCont.Text)
    End Sub

    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then ActualValor3 = Trim(tbPerPos.Text)
    End Sub

    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If Trim(tbPerPos.Text) = ActualValor3 And Not ContactoPendiente Then Exit Sub
        SavePersonaContacto()
        ActualValor3 = Trim(tbPerPos.Text)
    End Sub


    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then ActualValor5 = Trim(mTelPCont.Text)
    End Sub
    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text) = ActualValor5 And Not ContactoPendiente) Or (mTelPCont.Text.Length > 0 And mTelPCont.Text.Length < 10) Then Exit Sub
        SavePersonaContacto()
        ActualValor5 = Trim(mTelPCont.Text)
    End Sub

    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If Trim(mPerPin.Text) <> "" Then ActualValor8 = Trim(mPerPin.Text)
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If Trim(mPerPin.Text) = ActualValor8 And Not ContactoPendiente Then Exit Sub
        SavePersonaContacto()
        ActualValor8 = Trim(mPerPin.Text)
    End Sub

    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then ActualValor2 = Trim(tbDuenoRep.Text)
    End Sub
    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) = ActualValor2 And Not ContactoPendiente Then Exit Sub
        SavePersonaContacto()
        ActualValor2 = Trim(tbDuenoRep.Text)
    End Sub

    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub
    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If Trim(tbDuenoTit.Text) = ActualValor6 And Not ContactoPendiente Then Exit Sub
        SavePersonaContacto()
        ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub

    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then ActualValor7 = Trim(mDuenoTel.Text)
    End Sub
    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text) = ActualValor7 And Not ContactoPendiente) Or (mDuenoTel.Text.Length > 0 And mDuenoTel.Text.Length < 10) Then Exit Sub
        SavePersonaContacto()
        ActualValor7 = Trim(mDuenoTel.Text)
    End Sub

    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If Trim(tbNumPtin.Text) <> "" Then ActualValor4 = Trim(tbNumPtin.Text)
    End Sub

    ''' <summary>
    ''' The PTIN is saved through DatosPrepXmlSave rather than SavePersonaContacto, so it never
    ''' reaches the SysData table.
    ''' </summary>
    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        If Trim(tbNumPtin.Text) = ActualValor4 Then Exit Sub
        FilesDef.DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
        FilesDef.DatosPrepXmlSave()
        ActualValor4 = Trim(tbNumPtin.Text)
    End Sub

    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all seven contact and owner fields together, whichever one changed. Every Leave
    ''' handler above calls this, so each save sends the full current set. After a failed write
    ''' the next Leave of a contact field saves again.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Try
            ' The statement has no WHERE clause, so every row of SysData receives these values.
            Database.sql = "UPDATE SysData SET " &
                    "DuenoNombre=@DuenoNombre, " &
                    "DuenoTitulo=@DuenoTitulo, " &
                    "DuenoTel=@DuenoTel, " &
                    "PerContacto=@PerContacto, " &
                    "PerPosicion=@PerPosicion, " &
                    "PerPin=@PerPin, " &
                    "PerContTel=@PerContTel"

            ' The connection is opened only after the parameters are bound, and both Using blocks
            ' close it even if the update throws.
            Using cn As MySqlConnection = New MySqlConnection(ConnString),
                        cm As MySqlCommand = New MySqlCommand(Database.sql, cn)
                cm.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
                cm.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
                cm.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
                cm.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
                cm.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
                cm.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
                cm.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
                cn.Open()
                cm.ExecuteNonQuery()
            End Using
            ' The in-memory SysDatos copy is updated only after ExecuteNonQuery succeeds, so a
            ' failed update leaves the old values in memory.
            FilesDef.SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            FilesDef.SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            FilesDef.SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            FilesDef.SysDatos.sPerCont = Trim(tbPerCont.Text)
            FilesDef.SysDatos.sPerPosi = Trim(tbPerPos.Text)
            FilesDef.SysDatos.sTelPCont = Trim(mTelPCont.Text)
            FilesDef.SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False
        Catch ex As Exception
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            ContactoPendiente = True
        End Try
    End Sub

    ''' <summary>
    ''' Sets the quarter number and a year-month range for Preparar941PR1TrimX. The start is the
    ''' quarter's first month and the end is the first month of the next quarter, for example 2024
    ''' gives "202401" to "202404".
    ''' </summary>
    Private Sub rbT1_Click(sender As Object, e As EventArgs) Handles rbT1.Click
        Variables.i9 = "1"
        Variables.AnoInUse = ComboBox1.Text
        Variables.valor1 = Variables.AnoInUse & "01"
        Variables.valor2 = Variables.AnoInUse & "04"

        Preparar941PR1TrimX()

        ' An answer of 255 after the call means no employees for the quarter, and the matching
        ' message is shown.
        If Variables.answer = 255 Then
            Variables.MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
        mFecError.Focus()
    End Sub

    Private Sub rbT2_Click(sender As Object, e As EventArgs) Handles rbT2.Click
        Variables.i9 = "2"
        Variables.AnoInUse = ComboBox1.Text
        Variables.valor1 = Variables.AnoInUse & "04"
        Variables.valor2 = Variables.AnoInUse & "07"

        Preparar941PR1TrimX()

        If Variables.answer = 255 Then
            Variables.MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
        mFecError.Focus()
    End Sub

    Private Sub rbT3_Click(sender As Object, e As EventArgs) Handles rbT3.Click
        Variables.i9 = "3"
        Variables.AnoInUse = ComboBox1.Text
        Variables.valor1 = Variables.AnoInUse & "07"
        Variables.valor2 = Variables.AnoInUse & "10"

        Preparar941PR1TrimX()

        If Variables.answer = 255 Then
            Variables.MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
        mFecError.Focus()
    End Sub

    Private Sub rbT4_Click(sender As Object, e As EventArgs) Handles rbT4.Click
        Variables.i9 = "4"
        Variables.AnoInUse = ComboBox1.Text
        Variables.valor1 = Variables.AnoInUse & "10"
        ' The + converts the year text to a number, so the range runs into January of the next
        ' year. For example, "2024" gives "202410" to "202501".
        Variables.valor2 = Variables.AnoInUse + 1 & "01"

        Preparar941PR1TrimX()

        If Variables.answer = 255 Then
            Variables.MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
        mFecError.Focus()
    End Sub

    ''' <summary>
    ''' Pressing the numeric-keypad plus key clears the whole phone field. Otherwise the text is
    ''' handed to AimFunctions.VerNumTelefono through Variables.c, and an answer of 255 clears the
    ''' field and keeps focus on it.
    ''' </summary>
    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp
        If e.KeyCode = Keys.Add Then
            sender.Text = ""
            Exit Sub
        End If
        Variables.c = sender.Text
        AimFunctions.VerNumTelefono()
        If Variables.answer = 255 Then
            sender.Text = ""
            sender.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' An empty phone number is accepted. Anything shorter than 10 characters, such as "78755", is
    ''' erased and focus is sent back to the field.
    ''' </summary>
    Private Sub CheckTelComplete(sender As Object, e As CancelEventArgs) Handles mDuenoTel.Validating, mTelPCont.Validating
        Variables.c = sender.text
        If Variables.c.Length = 0 Then Exit Sub
        If Variables.c.Length < 10 Then
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each click on one of these check boxes recomputes every total and then saves the amounts, in
    ''' that order, so the saved figures include the latest change.
    ''' </summary>
    Private Sub SumarPorCks(sender As Object, e As EventArgs) Handles ck10.Click, ck11.Click, ck12.Click, ck13.Click
        SumarTodasLasCantidades()
        saveAmounts()
    End Sub

    ''' <summary>
    ''' Runs on every key release in the amount and detail fields, so totals and saved amounts
    ''' follow each keystroke rather than waiting for the field to lose focus.
    ''' </summary>
    Private Sub SumarCantidades(sender As Object, e As KeyEventArgs) Handles un02.KeyUp, un03.KeyUp, un07.KeyUp, un08.KeyUp, un09.KeyUp, un12.KeyUp, un13.KeyUp, un14.KeyUp,
        unC01.KeyUp, unC02.KeyUp, unC03.KeyUp, unC04.KeyUp, unC05.KeyUp, unC06.KeyUp, unC07.KeyUp, unC08.KeyUp, unC09.KeyUp, unC12.KeyUp, unC13.KeyUp, unC14.KeyUp,
        tbDet01.KeyUp, tbDet02.KeyUp, tbDet03.KeyUp, tbDet04.KeyUp, tbDet05.KeyUp, tbDet06.KeyUp, tbDet07.KeyUp, tbDet08.KeyUp, tbDet09.KeyUp, tbDet10.KeyUp
        SumarTodasLasCantidades()
        saveAmounts()

    End Sub


End Class
