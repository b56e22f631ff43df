Imports System.IO

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ReSize1 is switched on here and switched off again at the end of Empleados_Shown. So it is
    ''' only enabled between handle creation and the first display, while the form is being
    ''' maximized.
    ''' </summary>
    Private Sub Empleados_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub

    ''' <summary>
    ''' The lock is released under the "EMPLOYEE" category with the code held in EmpleadoLockCodigo.
    ''' Clearing the code afterwards means a repeated FormClosing does not release the same lock a
    ''' second time.
    ''' </summary>
    Private Sub Empleados_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Release the active lock if user forgets to save-exit or navigates away
        If EmpleadoLockCodigo <> "" Then
            MultiUserManager.ReleaseLock("EMPLOYEE", EmpleadoLockCodigo)
            EmpleadoLockCodigo = ""
        End If
    End Sub
    Private Sub Empleados_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        WindowState = FormWindowState.Maximized
        ReSize1.Enabled = True

        ' Snapshot la lista alfabética original solo la primera vez que la forma carga
        If Not OrdenInicialGuardado Then
            OrdenInicialCodigos.Clear()
            For Each item As Object In ListBox1.Items
                OrdenInicialCodigos.Add(item.ToString())
            Next
            OrdenInicialGuardado = True
        End If

        ' Los botones de liquidar prestamo inician inactivos
        ub27.Enabled = False
        ub28.Enabled = False
        ' ----------------------------------------------------------------

        FlagStart = False

        Cursor = Cursors.Default
        Text = SysDatos.sNombrePat
        BringToFront()

        tbCodigoS.Focus()

        ReSize1.Enabled = False
    End Sub
    '========================================================================================================================

    Private Sub Empleados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FlagStart = True
        AutoScroll = False
        UseForm = "Empleados"

        ' Panels 1, 2, 3 and 5 get fixed pixel positions. Panels 9 and 10 are centered in the
        ' client area with integer division; for example, a width of 1000 and a panel width of 400
        ' give Left = 300.
        Panel1.Left = 5 : Panel1.Top = 72
        Panel2.Left = 3 : Panel2.Top = 72
        Panel3.Left = 253 : Panel3.Top = 56
        Panel5.Left = 576 : Panel5.Top = 100
        Panel9.Left = (Me.ClientSize.Width - Panel9.Width) \ 2
        Panel9.Top = (Me.ClientSize.Height - Panel9.Height) \ 2
        Panel10.Left = (Me.ClientSize.Width - Panel10.Width) \ 2
        Panel10.Top = (Me.ClientSize.Height - Panel10.Height) \ 2

        Panel3.BringToFront()
        lbDep.BringToFront() : lbProy.BringToFront() : lbCat.BringToFront()

        ' Panel5 sits 5 px to the right of tbCodigo, with its top at the box's vertical midpoint;
        ' for example, Top 40 and Height 21 give 40 + 10 = 50.
        Panel5.Location = New Point(tbCodigo.Right + 5, tbCodigo.Top + tbCodigo.Height \ 2)

        ' Formating elements in form
        ListBox1.ColumnWidth = 250
        ListBox1.AllowDrop = True

        ' GetLastEmp carga las variables sobre el último empleado.
        If (TotEmpActive + TotEmpInactive) > 0 Then GetLastEmp()

        '===========
        'Llenar el listbox de activos, DepList y ProyList
        FillActiveList()
        '===========

        ' Load clafondo clasification, clave and grupo fields
        ReadClaFondo()

    End Sub


    ''' <summary>
    ''' Fills cb1 from ClaFondo.nmpr in AppDir, one item per line. If the file is missing, the error
    ''' key goes through MsgId to ErrMsgDialog and cb1 stays empty. cb1 is not cleared first, and
    ''' Load calls this once per form.
    ''' </summary>
    Private Sub ReadClaFondo()
        FileTemp = AppDir & "ClaFondo.nmpr"
        If Not File.Exists(FileTemp) Then
            MsgId = ("ErrorFileNecesarioFondo")
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Cambiar la fuente a una conmonoespaciada que ayuda a seprar mejor los registros
        cb1.Font = New Font("Consolas", 9)

        ' Leer el archivo ClaFondo.nmpr y llenar el combo
        Using txt As New StreamReader(FileTemp)
            ' ReadLine returns Nothing at end of file, which ends the loop. A line with fewer than
            ' three "|"-separated fields is skipped. For
            ' "A|B|C|D", Clasificacion is "A", Clave is "B" and Grupo is "C", while "D" survives
            ' only in Original.
            Dim Line = txt.ReadLine()
            Dim LineSplit() As String
            While Not Line Is Nothing
                LineSplit = Split(Line, "|")
                If LineSplit.Length >= 3 Then
                cb1.Items.Add(New ClaFondoItem With {
                                  .Original = Line,
                                    .Clasificacion = LineSplit(0),
                                  .Clave = LineSplit(1),
                                  .Grupo = LineSplit(2)
                              })
                End If
                Line = txt.ReadLine()
            End While
        End Using

    End Sub
    ''' <summary>
    ''' Shows the code and name of the employee with the highest EmpSort in lbEmpRec4 and lbEmpRec5.
    ''' All five labels are hidden when there is no row or when anything fails. The reader rd and
    ''' the values c, nn, ni, np and nm are class-level, not local.
    ''' </summary>
    Private Sub GetLastEmp()
        Try
            Using connection As New MySqlConnector.MySqlConnection(GetMariaDBConnString())
                connection.Open()
                Using command = connection.CreateCommand()
                    ' The CAST makes EmpSort sort as a number, so "10" ranks above "9"; a plain
                    ' text sort would rank "9" first.
                    sql = "SELECT Codigo,Nombre,Inicial,ApellidoPat,ApellidoMat FROM Empleados ORDER BY CAST(EmpSort AS UNSIGNED) DESC LIMIT 1"
                    command.CommandText = sql
                    rd = command.ExecuteReader()

                    ' Siempre va a haber al menos algo
                    If rd.Read Then
                        c = rd("Codigo")
                        nn = Trim(rd("Nombre"))
                        ni = Trim(rd("Inicial"))
                        np = Trim(rd("ApellidoPat"))
                        nm = Trim(rd("ApellidoMat"))
                        ' Only nn is displayed, taken as it stands after ParseNombrePropio has
                        ' run.
                        AimFunctions.ParseNombrePropio(nn, ni, np, nm)
                        lbEmpRec1.Visible = True
                        lbEmpRec2.Visible = True
                        lbEmpRec3.Visible = True
                        lbEmpRec4.Visible = True
                        lbEmpRec5.Visible = True
                        lbEmpRec4.Text = c
                        lbEmpRec5.Text = nn
                    Else
                        lbEmpRec1.Visible = False
                        lbEmpRec2.Visible = False
                        lbEmpRec3.Visible = False
                        lbEmpRec4.Visible = False
                        lbEmpRec5.Visible = False
                    End If
                    rd.Close()
                End Using
            End Using
        Catch ex As Exception
            lbEmpRec1.Visible = False
            lbEmpRec2.Visible = False
            lbEmpRec3.Visible = False
            lbEmpRec4.Visible = False
            lbEmpRec5.Visible = False
            If Not rd Is Nothing Then If Not rd.IsClosed Then rd.Close()
        End Try
    End Sub
    Private Sub Empleados_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape acts only while Panel2 is showing: it swaps back to Panel1 and returns focus
            ' to the search box.
            If Panel2.Visible Then
                SetPanelContOff()
                tbCodigoS.Focus()
            End If
        End If
    End Sub
    ' ------------------------------------------------------------------------------------------------------------

    Private Sub FillActiveList()
        ' Clean up any list before filling it, so the last employee inactivated or deleted leaves it.
        ListBox1.Items.Clear()
        If TotEmpActive = 0 Then
            TotEmpActive = 0
        Else


        ' ConActiveList must hold at least TotEmpActive entries, or the indexer fails.
        For i = 0 To TotEmpActive - 1
            ListBox1.Items.Add(ConActiveList(i))
        Next

        If ListBox1.Items.Count > 0 Then
            ' tbCodigoS is only ever enabled here, never disabled.
            tbCodigoS.Enabled = True
        End If
        End If

        '-------------------------------------------------
        ' DepList list for Searching in DB

        ' Clean up any list before filling it.
        lbDep.Items.Clear()

        For i = 0 To DepList.Count - 1
            Me.lbDep.Items.Add(DepList(i))
        Next

        If lbDep.Items.Count > 0 Then
            ' The visible row count is clamped to 2 through 13, with each row taking the font
            ' height plus 2 px, plus 4 px in total. With 20 items and a font height of 13, that
            ' gives 13 × 15 + 4 = 199; with 1 item it gives 2 × 15 + 4 = 34.
            lbDep.Height = (Math.Max(2, Math.Min(lbDep.Items.Count, 13)) * (lbDep.Font.Height + 2)) + 4
        End If

        '-------------------------------------------------
        ' DepProy list for Searching in DB

        ' Clean up any list before filling it.
        lbProy.Items.Clear()

        For i = 0 To ProyList.Count - 1
            ' "&SNP" stays in ProyList but is never listed. ShowBarraAyuda tests ProyList.Count,
            ' so lbProy can open empty when that is the only entry.
            If ProyList(i) <> "&SNP" Then
                Me.lbProy.Items.Add(ProyList(i))
            End If
        Next
        If lbProy.Items.Count > 0 Then
            lbProy.Height = (Math.Max(2, Math.Min(lbProy.Items.Count, 13)) * (lbProy.Font.Height + 2)) + 4
        End If

        '------------------------------------------------- 
        ' DepCat list for Searching in DB

        ' Clean up any list before filling it.
        lbCat.Items.Clear()

        For i = 0 To CatList.Count - 1
            ' "&SNC" is filtered the same way for categories, with the same empty-list case in
            ' ShowBarraAyuda.
            If CatList(i) <> "&SNC" Then
                Me.lbCat.Items.Add(CatList(i))
            End If
        Next
        If lbCat.Items.Count > 0 Then
            lbCat.Height = (Math.Max(2, Math.Min(lbCat.Items.Count, 13)) * (lbCat.Font.Height + 2)) + 4
        End If

    End Sub

    ' -------------------------------------------------------------------------------------
    Private Sub SetControlOFF()
        ' Hides the five action buttons and disables ListBox1. SetControlOn shows the buttons
        ' again but does not re-enable ListBox1, so that has to be done separately.
        ub1.Visible = False
        ub3.Visible = False
        ub8.Visible = False
        ub4.Visible = False
        ub26.Visible = False
        ListBox1.Enabled = False
    End Sub

    Private Sub SetControlOn()
        ub1.Visible = True
        ub3.Visible = True
        ub8.Visible = True
        ub4.Visible = True
        ub26.Visible = True
    End Sub

    Private Sub SetPanelContOn()
        Panel2.Visible = True
        Panel1.Visible = False
    End Sub

    Private Sub SetPanelContOff()
        ' Switching back to Panel1 also discards tbNuevoCod, hides ub2 and Label51, and empties
        ' the search box tbCodigoS.
        Panel2.Visible = False
        Panel1.Visible = True
        tbNuevoCod.Text = ""
        ub2.Visible = False
        Label51.Visible = False
        tbCodigoS.Text = ""
    End Sub
    ''' <summary>
    ''' Runs after either original-amount box is validated. Commas are stripped because Val stops at
    ''' the first non-numeric character: Val("1,500") is 1, while Val("1500") is 1500. Entering
    ''' "1,500" with a zero balance sets tbRet1 to FormatNumber(1500, 2), shown as 1,500.00 under a
    ''' comma-grouping culture.
    ''' </summary>
    Private Sub SetBalancePrestamoOriginal(sender As Object, e As EventArgs) Handles tbPrestOrg2.Validated, tbPrestOrg1.Validated
        If FlagStart Then Exit Sub
        If sender Is tbPrestOrg1 Then
            ' CurValue holds the box's text from when it was entered, captured by ShowBarraAyuda.
            ' The balance is therefore pre-filled only when the original amount was blank or zero
            ' before editing, and only if the balance is still zero.
            If Val(CurValue) = 0 Then
                If Val(tbPrestOrg1.Text.Replace(",", "")) > 0 AndAlso Val(tbRet1.Text.Replace(",", "")) = 0 Then
                    tbRet1.Text = FormatNumber(Val(tbPrestOrg1.Text.Replace(",", "")), 2)
                End If
            End If
        Else
            If Val(CurValue) = 0 Then
                If Val(tbPrestOrg2.Text.Replace(",", "")) > 0 AndAlso Val(tbRet2.Text.Replace(",", "")) = 0 Then
                    tbRet2.Text = FormatNumber(Val(tbPrestOrg2.Text.Replace(",", "")), 2)
                End If
            End If
        End If
    End Sub
    '#####################################################################################################################################################
    ' Functions for Adding New Employee

    Private Sub CleanScr()
        ' Blanks the identity, address, date, deduction, pay, leave, loan, tbI/tbD and bank fields and the
        ' employee's own vacation/sick formulas.
        ' Controls not listed here, such as tbTip3, tbZip4, tbExtension and the other salary
        ' boxes, keep their contents.
        tbCodigo.Text = ""
        mBSegSoc.Text = ""
        tbNombre.Text = ""
        tbInicial.Text = ""
        tbApePat.Text = ""
        tbApeMat.Text = ""

        tbDirP1.Text = ""
        tbDirP2.Text = ""
        tbMunP.Text = ""
        tbPaisP.Text = ""
        mNumSS.Text = ""
        mFechaIng.Text = ""
        mFechaNac.Text = ""
        mFechaCese.Text = ""
        tbDep.Text = ""
        tbProy.Text = ""
        tbCat.Text = ""
        tbLic.Text = ""
        mTelVoz.Text = ""
        mTelEmer.Text = ""
        tbPosOcupa.Text = ""
        tbAnoServ.Text = ""
        tbDed1.Text = ""
        tbDed2.Text = ""
        tbDed3.Text = ""
        tbDedDesc1.Text = ""
        tbDedDesc2.Text = ""
        tbDedDesc3.Text = ""
        tbTip1.Text = ""
        tbTip2.Text = ""
        tbConc.Text = ""
        tbDepen.Text = ""
        tbEmail.Text = ""
        tbSueldoSem.Text = ""
        tbPorcIncTx.Text = ""
        tbCantIncTx.Text = ""
        tbVac.Text = ""
        tbEnf.Text = ""
        mFechaCalcVac.Text = ""
        mFechaCalcEnf.Text = ""
        tbPrest1.Text = ""
        tbRet1.Text = ""
        tbPrestOrg1.Text = ""
        tbPresDesc1.Text = ""
        tbPrest2.Text = ""
        tbRet2.Text = ""
        tbPrestOrg2.Text = ""
        tbPresDesc2.Text = ""

        ' The form-level loan ids and start dates are reset together with the loan boxes, so the
        ' screen and those values stay in step.
        Prestamo1IdActual = ""
        Prestamo1FechaIniActual = ""
        Prestamo2IdActual = ""
        Prestamo2FechaIniActual = ""

        UltraCombo1.ActiveRow = Nothing
        tbI01.Text = ""
        tbI02.Text = ""
        tbI03.Text = ""
        tbI04.Text = ""
        tbI05.Text = ""
        tbI06.Text = ""
        tbI07.Text = ""
        tbI08.Text = ""
        tbI09.Text = ""
        tbD01.Text = ""
        tbD02.Text = ""
        tbD03.Text = ""
        tbD04.Text = ""
        tbD05.Text = ""
        tbD06.Text = ""
        tbD07.Text = ""
        tbD08.Text = ""
        tbD09.Text = ""
        ck1.Checked = False
        ck2.Checked = False
        ck3.Checked = False
        ck4.Checked = False
        ck5.Checked = False
        ck6.Checked = False
        ck7.Checked = False
        ck8.Checked = False
        ck9.Checked = False
        ckP1.Checked = False
        ckP2.Checked = False
        ckP3.Checked = False
        ckP4.Checked = False
        mNR1.Text = ""
        mNR2.Text = ""
        Variables.eForVac1 = "" : Variables.eForVac2 = "" : Variables.eForVac3 = "" : Variables.eForVac4 = ""
        Variables.eForEnf1 = "" : Variables.eForEnf2 = "" : Variables.eForEnf3 = "" : Variables.eForEnf4 = ""
        ' rb1 is the default choice after a reset; the checkboxes are all unchecked, and TranAct
        ' and TranNow drop their references.
        rb1.Checked = True
        TranAct = Nothing
        TranNow = Nothing

        ' SelectedIndex -1 leaves cb1 with no fund classification selected.
        cb1.SelectedIndex = -1
    End Sub
    Private Sub ShowBarraAyuda(sender As Object, e As EventArgs) Handles tbCodigoS.Enter,
                                                                         tbCodigo.Enter,
                                                                         mNumSS.Enter,
                                                                         tbDirP1.Enter,
                                                                         tbDirP2.Enter,
                                                                         tbMunP.Enter,
                                                                         tbPaisP.Enter,
                                                                         tbNombre.Enter,
                                                                         tbInicial.Enter,
                                                                         tbApeMat.Enter,
                                                                         tbApePat.Enter,
                                                                         tbDep.Enter,
                                                                         mFechaIng.Enter,
                                                                         tbCat.Enter,
                                                                         tbProy.Enter,
                                                                         tbLic.Enter,
                                                                         mTelEmer.Enter,
                                                                         mTelVoz.Enter,
                                                                         tbDed2.Enter, tbDed3.Enter, tbDed1.Enter,
                                                                         tbDedDesc2.Enter, tbDedDesc3.Enter, tbDedDesc1.Enter,
                                                                         tbPosOcupa.Enter,
                                                                         tbEmail.Enter,
                                                                         tbNuevoCod.Enter,
                                                                         mFechaNac.Enter,
                                                                         mFechaCalcVac.Enter,
                                                                         tbEnf.Enter,
                                                                         tbVac.Enter,
                                                                        tbCantIncTx.Enter,
                                                                        tbConc.Enter,
                                       tbPorcIncTx.Enter, tbExtension.Enter, mFechaCalcEnf.Enter, cb1.Enter, tbDepen.Enter, mFechaCese.Enter, tbI03.Enter, tbD03.Enter, tbI02.Enter, tbD02.Enter, tbI01.Enter, tbD01.Enter, tbI09.Enter, tbI06.Enter, tbD09.Enter, tbD06.Enter, tbI08.Enter, tbI05.Enter, tbD08.Enter, tbD05.Enter, tbI07.Enter, tbD07.Enter, tbI04.Enter, tbD04.Enter, mBSegSoc.Enter, tbTip3.Enter, tbTip2.Enter, tbTip1.Enter, tbSueldoQui.Enter, tbSueldoBSem.Enter, tbSueldoSem.Enter, tbSueldoMen.Enter, UltraCombo1.Enter,
                                       tbPrest2.Enter, tbPrest1.Enter, tbPresDesc2.Enter, tbPresDesc1.Enter, tbRet2.Enter, tbRet1.Enter, tbPrestOrg2.Enter, tbPrestOrg1.Enter, tbZip4.Enter

        ' Each listed control runs this on Enter. The text on entry is saved in CurValue for
        ' SetBalancePrestamoOriginal, the control's Tag is shown as help text in lbTag, and cog is
        ' reset.
        CurValue = ActiveControl.Text
        lbTag.Text = ActiveControl.Tag
        cog = ""
        ' sender.name is resolved at run time. For UltraCombo1 and cb1, the Tag is read from the
        ' control itself, and the visibility of lbDep, lbProy and lbCat is left untouched.
        If sender.name = "UltraCombo1" Then
            lbTag.Text = UltraCombo1.Tag
        ElseIf sender.name = "cb1" Then
            lbTag.Text = cb1.Tag
        Else
            If sender.name = "tbDep" Then
                ' Count - 1 > -1 is the same as Count > 0. Each dropdown list opens with no
                ' selection only when its source list has entries, and every other box hides it.
                If (DepList.Count - 1) > -1 Then
                    lbDep.Visible = True
                    lbDep.SelectedIndex = -1
                End If
            End If
            If sender.name <> "tbDep" Then lbDep.Visible = False

            If sender.name = "tbProy" Then
                If (ProyList.Count - 1) > -1 Then
                    lbProy.Visible = True
                    lbProy.SelectedIndex = -1
                End If
            End If
            If sender.name <> "tbProy" Then lbProy.Visible = False

            If sender.name = "tbCat" Then
                If (CatList.Count - 1) > -1 Then
                    lbCat.Visible = True
                    lbCat.SelectedIndex = -1
                End If
            End If
            If sender.name <> "tbCat" Then lbCat.Visible = False
        End If
    End Sub
End Class
