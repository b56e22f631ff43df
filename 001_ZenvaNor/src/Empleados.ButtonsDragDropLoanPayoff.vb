Partial Public Class Empleados
    Inherits Form

    ''' <summary>
    ''' Copies every field of the employee form into the shared Variables fields, which is where the
    ''' create and update routines pick up the values. Several fields are assigned only by an If
    ''' with no Else, so a value left over from an earlier call can remain. For example, if neither
    ''' CkE1 nor CkE2 is checked, eEstCiv keeps its previous value, and if both are checked the
    ''' later assignment ("S") wins.
    ''' </summary>
    Private Sub SetParamVariablesEmp()
        If CkE1.Checked = True Then Variables.eEstCiv = "C"
        If CkE2.Checked = True Then Variables.eEstCiv = "S"
        If rb1.Checked = True Then Variables.eExenc = "C"
        If rb2.Checked = True Then Variables.eExenc = "M"
        If rb3.Checked = True Then Variables.eExenc = "N"
        ' Each flag is stored as 255 when its checkbox is checked and 0 otherwise.
        If ck1.Checked = True Then Variables.eEmpAgr = 255 Else Variables.eEmpAgr = 0
        If ck2.Checked = True Then Variables.eEmpParc = 255 Else Variables.eEmpParc = 0
        If ck3.Checked = True Then Variables.eEmpGaM20 = 255 Else Variables.eEmpGaM20 = 0
        If ck4.Checked = True Then Variables.eCusCompa = 255 Else Variables.eCusCompa = 0
        If ck5.Checked = True Then Variables.eEmpVeter = 255 Else Variables.eEmpVeter = 0
        If ck6.Checked = True Then Variables.eEmpMssrr = 255 Else Variables.eEmpMssrr = 0
        If ck8.Checked = True Then Variables.eRetenSch = 255 Else Variables.eRetenSch = 0
        'cb1
        Variables.eClaFondo = DirectCast(cb1.SelectedItem, ClaFondoItem).Original
        PrevFdo = Variables.eClaFondo
        Variables.eFechaIng = FechaInvertEp(mFechaIng.Text)
        Variables.eFechaNac = FechaInvertEp(mFechaNac.Text)
        Variables.eFechaCese = FechaInvertEp(mFechaCese.Text)
        Variables.eFechaVac = FechaInvertEp(mFechaCalcVac.Text)
        Variables.eFechaEnf = FechaInvertEp(mFechaCalcEnf.Text)

        If ck7.Checked = True Then Variables.eUsarPorc = 255 Else Variables.eUsarPorc = 0
        If ck9.Checked = True Then Variables.eUsarCant = 255 Else Variables.eUsarCant = 0
        ' Empty project and category fields are stored as the placeholders "&SNP" and "&SNC", so
        ' these fields are never saved empty.
        If tbProy.Text = "" Then Variables.eProyecto = "&SNP" Else Variables.eProyecto = tbProy.Text
        If tbCat.Text = "" Then Variables.eCategori = "&SNC" Else Variables.eCategori = tbCat.Text
        Variables.eSegSoc = ParseChar(mNumSS.Text, "-")
        Variables.eEmail = tbEmail.Text
        Variables.eCodigo = tbCodigo.Text
        ' Active and delete flags are always reset to 0 here, whatever the form shows.
        Variables.eActivo = 0
        Variables.eBorrar = 0
        Variables.eNombre = tbNombre.Text
        Variables.eInicial = tbInicial.Text
        Variables.eApelPat = tbApePat.Text
        Variables.eApelMat = tbApeMat.Text
        Variables.eDir1 = tbDirP1.Text
        Variables.eDir2 = tbDirP2.Text
        Variables.eCiudad = tbMunP.Text
        Variables.ePais = tbPaisP.Text
        Variables.eDepartam = tbDep.Text
        ' The zip code is built from the trimmed combo value followed by the +4 text, which is
        ' left-padded with zeros to four characters. For example, "00901" and "12" give
        ' "009010012". PadLeft never shortens longer text.
        Variables.eZipCode = (If(UltraCombo1.Value Is Nothing, "", UltraCombo1.Value.ToString().Trim())) & tbZip4.Text.Trim().PadLeft(4, "0"c)
        ' Tipos de Horas
        Variables.eTipoHor1 = 0
        ' Each hour type starts at 0 and is replaced by the box text only when Val reads a number
        ' greater than 0. Empty, "0" or non-numeric text therefore leaves it at 0.
        Variables.eTipoHor2 = 0
        Variables.eTipoHor3 = 0
        If Val(tbTip1.Text) > 0 Then Variables.eTipoHor1 = tbTip1.Text
        If Val(tbTip2.Text) > 0 Then Variables.eTipoHor2 = tbTip2.Text
        If Val(tbTip3.Text) > 0 Then Variables.eTipoHor3 = tbTip3.Text
        On Error Resume Next
        Variables.eLicencia = tbLic.Text
        Variables.eTelVoz = mTelVoz.Text
        Variables.eTelExt = tbExtension.Text
        Variables.eTelEme = mTelEmer.Text

        Variables.ePuesto = tbPosOcupa.Text
        Variables.eDedFija1 = Val(tbDed1.Text.Replace(",", ""))
        Variables.eDedFija2 = Val(tbDed2.Text.Replace(",", ""))
        Variables.eDedFija3 = Val(tbDed3.Text.Replace(",", ""))
        Variables.eDFijaCo1 = tbDedDesc1.Text
        Variables.eDFijaCo2 = tbDedDesc2.Text
        Variables.eDFijaCo3 = tbDedDesc3.Text
        ' Val returns 0 for empty or non-numeric text, so these counts never fail to parse.
        Variables.eHoraVac = Val(tbVac.Text)
        Variables.eHoraEnf = Val(tbEnf.Text)
        Variables.eConces = Val(tbConc.Text)
        Variables.eDepen = Val(tbDepen.Text)

        Variables.eTieSer = tbAnoServ.Text
        Variables.eSueldSem = Val(tbSueldoSem.Text.Replace(",", ""))
        Variables.eSuelBSem = Val(tbSueldoBSem.Text.Replace(",", ""))
        Variables.eSueldQui = Val(tbSueldoQui.Text.Replace(",", ""))
        Variables.eSueldMen = Val(tbSueldoMen.Text.Replace(",", ""))
        Variables.ePorcAdic = Val(tbPorcIncTx.Text)
        Variables.eCantAdic = Val(tbCantIncTx.Text.Replace(",", ""))
        ' eVacVenc is always reset to 0 by this routine.
        Variables.eVacVenc = 0
        Variables.ePagoTrib1 = Val(tbI01.Text.Replace(",", ""))
        Variables.ePagoTrib2 = Val(tbI02.Text.Replace(",", ""))
        Variables.ePagoTrib3 = Val(tbI03.Text.Replace(",", ""))
        Variables.ePagoNoTrib1 = Val(tbI04.Text.Replace(",", ""))
        Variables.ePagoNoTrib2 = Val(tbI05.Text.Replace(",", ""))
        Variables.ePagoNoTrib3 = Val(tbI06.Text.Replace(",", ""))
        Variables.ePlanCua1 = Val(tbI07.Text.Replace(",", ""))
        Variables.ePlanCua2 = Val(tbI08.Text.Replace(",", ""))
        Variables.ePlanNoCua = Val(tbI09.Text.Replace(",", ""))
        Variables.ePagoTribCom1 = tbD01.Text
        Variables.ePagoTribCom2 = tbD02.Text
        Variables.ePagoTribCom3 = tbD03.Text
        Variables.ePagoNoTribCom1 = tbD04.Text
        Variables.ePagoNoTribCom2 = tbD05.Text
        Variables.ePagoNoTribCom3 = tbD06.Text
        Variables.ePlanCuaCom1 = tbD07.Text
        Variables.ePlanCuaCom2 = tbD08.Text
        Variables.ePlanNoCuaCom = tbD09.Text
        ' When TranAct is 0, Fb is seeded from today's date (normalized by FechaCorrec and
        ' FechaInvertE) combined with 1. Every later call while TranAct is nonzero adds one to Fb,
        ' so successive calls get consecutive values.
        If Variables.TranAct = 0 Then
            Variables.c = FormatDateTime(Today, DateFormat.ShortDate)
            Variables.c = FechaCorrec(Variables.c)
            Variables.Fb = FechaInvertE(Variables.c) + CStr(1)
        Else
            Variables.Fb += 1
        End If

        ' VC.2.1 - Cambios en banco
        Variables.ePDRutaCuentaE = mNR1.Text
        Variables.ePDDIgCuentaE = aRight(mNR1.Text, 1)
        Variables.ePDNumCuentaE = mNR2.Text
        ' The account type starts as Nothing and becomes 1 or 2 from ckP1 or ckP2. If both are
        ' checked, 2 wins; if neither is, it stays Nothing. The prenote value below follows the
        ' same rule.
        Variables.ePDCKOAhorro = Nothing
        If ckP1.Checked = True Then Variables.ePDCKOAhorro = 1
        If ckP2.Checked = True Then Variables.ePDCKOAhorro = 2
        Variables.ePDOKPreNote = Nothing
        If ckP3.Checked = True Then Variables.ePDOKPreNote = 1
        If ckP4.Checked = True Then Variables.ePDOKPreNote = 2

    End Sub

    '*****************
    ' Criterio Macro *
    '*****************
    'Seleccion mediante CTRL
    Private Sub ListBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDown

        ' flagp is True while the inactive list is shown (see ub4_Click). Reordering is disabled
        ' there, and clearing the origin index makes MouseMove and DragDrop exit early.
        If flagp Then
            IndexCodigoOrigen = -1
            Exit Sub
        End If

        If e.Button <> MouseButtons.Left Then Exit Sub

        ' Only a Ctrl+left click arms a drag. It records the item under the pointer and the start
        ' point. A click on empty space gives -1 and arms nothing.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            IndexCodigoOrigen = ListBox1.IndexFromPoint(e.Location)

            If IndexCodigoOrigen < 0 Then Exit Sub

            PuntoInicioCodigo = e.Location
            ListBox1.SelectedIndex = IndexCodigoOrigen
        Else
            ' A plain click disarms dragging and clears IgnorarClickCodigo, so normal click
            ' handling resumes.
            IndexCodigoOrigen = -1
            IgnorarClickCodigo = False
        End If
    End Sub

    'MoverMouse mientras se presiona CTRL
    Private Sub ListBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        If IndexCodigoOrigen < 0 Then Exit Sub
        If (Control.ModifierKeys And Keys.Control) <> Keys.Control Then Exit Sub

        ' The drag starts only after the pointer moves at least half the system drag size from the
        ' start point on one axis. For example, with a 4x4 DragSize the threshold is 2 pixels.
        If Math.Abs(e.X - PuntoInicioCodigo.X) < SystemInformation.DragSize.Width \ 2 AndAlso
       Math.Abs(e.Y - PuntoInicioCodigo.Y) < SystemInformation.DragSize.Height \ 2 Then Exit Sub


        ' DoDragDrop blocks until the drop or cancel. ListBox1_DragDrop therefore runs inside it
        ' while IndexCodigoOrigen is still valid, and only then is the origin cleared.
        MoviendoCodigo = True

        ' The item text is the drag payload, but the drop handler moves the item by
        ' IndexCodigoOrigen and does not read the payload.
        ListBox1.DoDragDrop(ListBox1.Items(IndexCodigoOrigen).ToString, DragDropEffects.Move)
        Cursor.Current = Cursors.Default

        IndexCodigoOrigen = -1
        MoviendoCodigo = False
    End Sub

    ''' <summary>
    ''' Any text data is accepted for display. The actual move still requires an armed origin index
    ''' in ListBox1_DragDrop.
    ''' </summary>
    Private Sub ListBox1_DragOver(sender As Object, e As DragEventArgs) Handles ListBox1.DragOver
        'Visualiza si lo que esta arrastrando se puede soltar donde está el mouse en ese momento, permitiendo o no soltar
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ListBox1_DragDrop(sender As Object, e As DragEventArgs) Handles ListBox1.DragDrop
        If flagp Then Exit Sub
        If IndexCodigoOrigen < 0 Then Exit Sub

        ' DragEventArgs carries screen coordinates, so they are converted to list-box client
        ' coordinates before hit testing.
        Dim punto As Point = ListBox1.PointToClient(New Point(e.X, e.Y))
        Dim destinoIndex As Integer = ListBox1.IndexFromPoint(punto)

        ' Dropping below the last item targets the end of the list.
        If destinoIndex < 0 Then destinoIndex = ListBox1.Items.Count

        Dim elemento As Object = ListBox1.Items(IndexCodigoOrigen)

        ListBox1.Items.RemoveAt(IndexCodigoOrigen)

        ' Removing the item shifts later indices down by one, so a target after the origin is
        ' decremented. The item then lands just before the item it was dropped on. For example, in
        ' A B C D E, dragging B (1) onto D (3) removes B, the target becomes 2, and the result is
        ' A C B D E. Dropping below the end gives target 5-1=4, which appends.
        If destinoIndex > IndexCodigoOrigen Then
            destinoIndex -= 1
        End If

        If destinoIndex < 0 Then destinoIndex = 0
        If destinoIndex > ListBox1.Items.Count Then destinoIndex = ListBox1.Items.Count

        ListBox1.Items.Insert(destinoIndex, elemento)
        ListBox1.SelectedIndex = destinoIndex


        ' evita que un DragDrop se convierta en MouseClick
        IgnorarClickCodigo = True

        ' After the list order changes, Sortear is called and ub12 and Label58 are shown.
        Sortear()
        ub12.Visible = True
        Label58.Visible = True
    End Sub

    ''' <summary>
    ''' A hand cursor is shown for the whole drag. ListBox1_MouseMove restores the default cursor
    ''' once DoDragDrop returns.
    ''' </summary>
    Private Sub ListBox1_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles ListBox1.GiveFeedback
        'Si se suprime el obviamente sin cursor prohibido que se suelte al arrastrar y soltar
        e.UseDefaultCursors = False
        Cursor.Current = Cursors.Hand
    End Sub

    Private Sub tbCodigo_Validated(sender As Object, e As EventArgs) Handles tbCodigo.Validated
        ' FlagStart suppresses the name split while the form is loading.
        If FlagStart Then Exit Sub

        Dim codigo As String = tbCodigo.Text.Trim()
        ' The split runs only when the code contains a space and the paternal surname is still
        ' empty, so names already entered are never overwritten.
        If Not codigo.Contains(" ") OrElse tbApePat.Text <> "" Then Exit Sub

        ' These particles are joined to the word that follows them, so compound surnames stay in
        ' one block. They are compared against the upper-cased word, so case does not matter.
        Dim conecting() As String = {
            "DE", "LA", "LAS", "LOS",
            "DEL", "SAN", "SANTA", "Y"
        }

        Dim partes() As String = codigo.Split(
            New Char() {" "c},
            StringSplitOptions.RemoveEmptyEntries)

        Dim bloques As New List(Of String)

        For i As Integer = 0 To partes.Length - 1
            Dim bloque As String = partes(i)

            ' The While loop advances the For variable, so words it absorbs are not visited again.
            ' For example, "Juan De La Cruz Rivera" yields "Juan", "De La Cruz" and "Rivera". A
            ' particle in the last position stays as its own block.
            While i < partes.Length - 1 AndAlso
              conecting.Contains(partes(i).ToUpper())
                i += 1
                bloque &= " " & partes(i)
            End While

            bloques.Add(bloque)
        Next

        ' With one block (for example "DE X"), no field changes. With two blocks, they become name
        ' and paternal surname. With three, they become name, paternal and maternal surname.
        Select Case bloques.Count
            Case 2
                tbNombre.Text = bloques(0)
                tbApePat.Text = bloques(1)

            Case 3
                tbNombre.Text = bloques(0)
                tbApePat.Text = bloques(1)
                tbApeMat.Text = bloques(2)

            ' The fourth and later blocks are joined as the maternal surname. For example, "Maria
            ' Luisa Ortiz Diaz Vega" gives name Maria, initial L, paternal Ortiz and maternal
            ' "Diaz Vega".
            Case Is >= 4
                tbNombre.Text = bloques(0)
                tbInicial.Text = bloques(1).Substring(0, 1).ToUpper()
                tbApePat.Text = bloques(2)

                Dim segundoApellido As String = ""
                For j As Integer = 3 To bloques.Count - 1
                    segundoApellido &= bloques(j) & " "
                Next
                tbApeMat.Text = segundoApellido.Trim()

        End Select

    End Sub

    ''' <summary>
    ''' ub27 and ub28 share this handler and select loan 1 or loan 2.
    ''' </summary>
    Private Sub LiquidarPrestamo_Click(sender As Object, e As EventArgs) Handles ub27.Click, ub28.Click

        Dim Numero As Integer
        If sender Is ub27 Then Numero = 1 Else Numero = 2
        Dim Balance As Decimal

        ' Commas are stripped before Val, so "1,250.50" reads as 1250.50. Val stops at the first
        ' non-numeric character, so text such as a leading currency sign reads as 0. A balance of
        ' zero or less exits.
        Balance = Val(If(Numero = 1, tbRet1, tbRet2).Text.Replace(",", ""))
        If Balance <= 0 Then Exit Sub

        ' Liquidation is possible only for a loaded existing employee; ub1_Click clears TDat when
        ' entering add mode.
        If Not TDat Then Exit Sub

        ' ================================================================
        ' el empleado esta en uso por nominas
        ' ================================================================
        If EmpleadoNominaEnUso = CodigoActual Then
            MsgId = "EmpleadoEnUsoNominas"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        ' ================================================================
        ' el empleado está en edición en este momento en otro lugar
        ' ================================================================
        If EmpleadoLockCodigo = "" OrElse
           EmpleadoLockCodigo <> CodigoActual Then

            MsgId = "EmpleadoEnEmpEnUso"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        Dim Texto As String
        Dim Resp As MsgBoxResult

        Texto = "Balance pendiente: " & FormatCurrency(Balance) & vbCrLf & vbCrLf &
                "Seleccione el motivo de la liquidación:" & vbCrLf & vbCrLf &
                "Dir = Pago por el Empleado para Saldo." & vbCrLf &
                "Con = Condonación de la deuda por el patrono."

        ' The first button, Dir, returns Yes and the second, Con, returns No. Yes maps to employee
        ' payment (motive 1) and No to employer forgiveness (motive 2).
        Resp = RenvoDor.ShowPersonalizado(
                Texto,
                "Liquidar préstamo",
                "Dir",
                "Con"
            )

        ' Any other result, such as closing the dialog, cancels the liquidation.
        If Resp <> MsgBoxResult.Yes AndAlso Resp <> MsgBoxResult.No Then Exit Sub

        Dim Motivo As Integer
        If Resp = MsgBoxResult.Yes Then Motivo = 1 Else Motivo = 2

        Dim Descripcion As String
        If Motivo = 1 Then
            Descripcion = "Pago por el Empleado para Saldo"
        Else
            Descripcion = "Condonación de la deuda por el patrono"
        End If

        Texto = "Motivo: " & Descripcion & vbCrLf &
                "Cantidad: " & FormatCurrency(Balance) & vbCrLf & vbCrLf &
                "¿Confirma la liquidación de este préstamo?"

        ' The second confirmation defaults to No, so pressing Enter does not liquidate.
        If RenvoDor.Show(Texto, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Atención") <> MsgBoxResult.Yes Then Exit Sub

        GuardarLiquidacionPrestamo(Numero, Motivo, Balance)
    End Sub

    Private Sub GuardarLiquidacionPrestamo(Numero As Integer, Motivo As Integer, Balance As Decimal)

        ' Unsaved edits (TTr) block the liquidation, because ReadUnEmpleado reloads the employee
        ' afterwards. ub5_Click clears TTr after saving.
        If TTr Then
            RenvoDor.Show("Debe guardar los cambios del empleado antes de liquidar el préstamo.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        ' The prefix chooses the Prestamo1 or Prestamo2 column set. Only these two literals are
        ' concatenated into the SQL.
        Dim Prefijo As String = If(Numero = 1, "Prestamo1", "Prestamo2")

        Dim IdPrestamo As String =
            If(Numero = 1, Prestamo1IdActual, Prestamo2IdActual)

        ' Without a loan Id there is nothing to liquidate.
        If String.IsNullOrWhiteSpace(IdPrestamo) Then Exit Sub

        Try
            Using cn As New MySqlConnector.MySqlConnection(Database.GetMariaDBConnString())
                cn.Open()

                Using tr = cn.BeginTransaction()
                    Using cmd = cn.CreateCommand()
                        cmd.Transaction = tr

                        ' =========================
                        ' CONFIRMAR SALDO ACTUAL PARA EVITAR QUE EL CONTADOR CAMBIE EL BALANCE POR INTENTAR COBRARLO ANTES DE LIQUIDAR
                        ' =========================
                        cmd.CommandText =
                          "INSERT INTO PrestamosLiquidados " &
                          "(PrestamoId,Codigo,NumeroPrestamo,Descripcion,CantidadOriginal,CantidadLiquidada,FechaInicio,FechaLiquidacion,Motivo,Usuario) " &
                          "SELECT " & Prefijo & "Id,Codigo,@Numero," & Prefijo & "Descripcion," & Prefijo & "Original," & Prefijo & "Balance," &
                          Prefijo & "FechaIni,@Fecha,@Motivo,@Usuario " &
                          "FROM Empleados " &
                          "WHERE Codigo=@Codigo " &
                          "AND " & Prefijo & "Id=@Id " &
                          "AND " & Prefijo & "Balance=@Balance FOR UPDATE"

                        cmd.Parameters.AddWithValue("@Numero", Numero)
                        ' The liquidation date is stored as yyyyMMdd text, for example 20240315.
                        cmd.Parameters.AddWithValue("@Fecha", Today.ToString("yyyyMMdd"))
                        cmd.Parameters.AddWithValue("@Motivo", Motivo)
                        cmd.Parameters.AddWithValue("@Usuario", LoginScreen.UsuarioActual)
                        cmd.Parameters.AddWithValue("@Codigo", CodigoActual)
                        cmd.Parameters.AddWithValue("@Id", IdPrestamo)
                        cmd.Parameters.AddWithValue("@Balance", Balance)

                        If cmd.ExecuteNonQuery() <> 1 Then Throw New Exception("El préstamo cambió. Verifique su balance.")

                        ' =========================
                        ' liquidar
                        ' =========================
                        cmd.CommandText =
                          "UPDATE Empleados SET " &
                          Prefijo & "Balance=0," &
                          Prefijo & "Original=0," &
                          Prefijo & "Descontar=0," &
                          Prefijo & "Descripcion=''," &
                          Prefijo & "Id=NULL," &
                          Prefijo & "FechaIni=NULL " &
                          "WHERE Codigo=@Codigo " &
                          "AND " & Prefijo & "Id=@Id " &
                          "AND " & Prefijo & "Balance=@Balance"

                        If cmd.ExecuteNonQuery() <> 1 Then Throw New Exception("No se pudo actualizar el préstamo.")

                    End Using

                    ' Commit happens only after both statements affected one row. Any exception
                    ' leaves the transaction uncommitted, and disposing it rolls back.
                    tr.Commit()
                End Using
            End Using

        Catch ex As Exception
            ' On failure, the message is shown and the screen is not refreshed.
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Atención")
            Exit Sub
        End Try

        ' The employee is reloaded so the cleared loan shows, and the button for that loan is
        ' disabled.
        ReadUnEmpleado()

        If Numero = 1 Then ub27.Enabled = False Else ub28.Enabled = False

        RenvoDor.Show("El préstamo fue liquidado correctamente.", MsgBoxStyle.Information, "Atención")

    End Sub

    '-----------Nuevo Empleado--------------
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click

        ' TDat False marks add mode. ub5_Click then creates instead of updating, and the code box
        ' becomes editable.
        TDat = False
        SetPanelContOn()
        CleanScr()
        lbPanPara.Text = "MODO: Añadir Empleados"
        ub5.Text = "Registrar"
        ub8.Visible = False
        ub19.Visible = False
        tbCodigo.ReadOnly = False
        tbCodigo.Focus()

    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click

        ' Panel5 holds the new-code entry. ub10_Click applies the rename and ub11_Click closes the
        ' panel.
        Panel5.Visible = True
        Panel5.BringToFront()
        tbNuevoCod.Text = ""
        tbNuevoCod.Focus()
    End Sub

    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        SetControlOFF()
        Panel3.Visible = True
    End Sub

    ''' <summary>
    ''' ub4 toggles between the active and inactive lists. TLi records which list is shown (1
    ''' active, 2 inactive), and ub5_Click uses it to decide whether to refill the active list.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        If flagp = False Then  ' Desde el listado de activos
            SetListadoInactivo()
            TLi = 2 'para saber que Fill Lista hay que Llenar
        Else  ' Si estoy en el listado de inactivos
            TLi = 1
            i2 = 0
            ListBox1.Items.Clear()
            ' The active list is rebuilt from the first TotEmpActive entries of ConActiveList,
            ' with i2 as a parallel index. The Ctrl-drag instructions are restored and flagp is
            ' cleared, which re-enables reordering.
            For i = 0 To TotEmpActive - 1
                ListBox1.Items.Add(ConActiveList.Item(i2))
                i2 = i2 + 1
            Next
            ub4.Text = "Listado de Empleados Inactivos"
            ub7.Visible = False
            ub8.Visible = True
            ub5.Visible = True
            lbExplic.Text = "a) Presione Doble Click sobre el Código o..." + vbCr + vbCr + "b) Entre el Código en el Encasillado 'Buscar Empleados' arriba y presionar ENTER o TAB"
            Label49.Visible = True
            Label48.Visible = True
            Label50.Visible = True
            Label37.Text = "Para mover el codigo deje presionada la tecla CTRL y con el botón izquierdo" + vbCrLf + "del mouse, mueva el código a la nueva localización y suelte el botón del mouse"
            Label1.Text = "Listado de Empleados Activos"
            flagp = False
            SetControlOn()
            ListBox1.Enabled = True
            tbCodigoS.Focus()
        End If
    End Sub
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click

        ' ================================================================
        ' el mismo empleado esta usandose en el panel de nominas
        ' ni se puede borrar esto, por ahora solo dejaremos 
        ' desactivarlo que al menos es una opción más segura
        ' ================================================================
        If TDat Then
            ' For an existing employee, saving is blocked while payroll uses the same code. The
            ' comparison is trimmed and case-insensitive.
            If EmpleadoNominaEnUso <> "" AndAlso String.Equals(tbCodigo.Text.Trim(), EmpleadoNominaEnUso.Trim(), StringComparison.OrdinalIgnoreCase) Then
                MsgId = "EmpleadoEnUsoNominas"
                ShowErrorDialog(Me)
                Exit Sub
            End If
        End If

        ' ================================================================
        ' el empleado está en edición en este momento en otro lugar
        ' ================================================================
        If TDat Then
            ' Saving also requires this screen to hold the edit lock for the code being saved.
            If EmpleadoLockCodigo = "" OrElse Not String.Equals(tbCodigo.Text.Trim(), EmpleadoLockCodigo.Trim(), StringComparison.OrdinalIgnoreCase) Then
                MsgId = "EmpleadoEnEmpEnUso"
                ShowErrorDialog(Me)
                Exit Sub
            End If
        End If

        VerifyComplete()

        ' VerifyComplete signals incomplete data by setting answer to 22. It is reset here so
        ' later checks are not affected.
        If answer = 22 Then
            answer = 0
            Exit Sub
        End If

        Try
            If TDat = False Then
                EmpleadoCreate()
                ReadEmpleados()
                FillActiveList()
            End If

            If TDat = True Then
                ' After an update, the lock is released and the code cleared, so the record can be
                ' edited elsewhere.
                EmpleadoUpdate()
                ReadEmpleados()
                If TLi = 1 Then
                    FillActiveList()
                End If
                If EmpleadoLockCodigo <> "" Then
                    MultiUserManager.ReleaseLock("EMPLOYEE", EmpleadoLockCodigo)
                    EmpleadoLockCodigo = ""
                End If
            End If


            ' Any exception in the block is shown and leaves TTr set. TTr is cleared only after a
            ' successful save.
            ListBox1.SetSelected(0, False)
            tbCodigoS.Text = ""

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Atención")
            Exit Sub
        End Try
        TTr = False
    End Sub

    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        ' With unsaved data and a code entered, the exit waits for confirmation. An answer of 1
        ' continues to label 80; anything else keeps the panel open.
        If TTr = True And tbCodigo.Text <> "" Then
            MsgId = "SalirHayData"          ' ERR 84
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                GoTo 80
            End If
            Exit Sub
        End If
80:
        ' The edit lock is released before the panel closes.
        If EmpleadoLockCodigo <> "" Then
            MultiUserManager.ReleaseLock("EMPLOYEE", EmpleadoLockCodigo)
            EmpleadoLockCodigo = ""
        End If
        SetPanelContOff()
        ' An error while deselecting (for example with an empty list) jumps to 20, so the search
        ' fields are still reset.
        On Error GoTo 20
        ListBox1.SetSelected(0, False)
20:
        tbCodigoS.Text = ""
        mBSegSoc.Text = ""
        tbCodigoS.Focus()
    End Sub
    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        ' The employee to deactivate is the selected list item, however it was selected.
        If ListBox1.SelectedIndex > -1 Then ''ser permitio desactivar un empleado que no se haya seleccionado con el mouse
            CodigoActual = ListBox1.SelectedItem ' si no se hubiera utilizado el mouse para seleccionar un empleado del ListBox
            ' Deactivation only sets Activo to 0; the row is kept. The lists are then refreshed
            ' and the inactive view is shown.
            sql = "UPDATE Empleados Set Activo=0 WHERE codigo='" + MySqlConnector.MySqlHelper.EscapeString(CodigoActual) + "'"
            ExecuteSQLCmd(sql)
            ReadEmpleados()
            FillActiveList()
            ub4.Text = "Listado de Empleados Inactivos"
            SetListadoInactivo()
            SetPanelContOff()
        End If
    End Sub
    Private Sub ub9_Click(sender As Object, e As EventArgs) Handles ub9.Click
        SetControlOn()
        ListBox1.Enabled = True
        Panel3.Visible = False
        tbCodigoS.Text = ""
        tbCodigoS.Focus()
    End Sub
    Private Sub ub10_Click(sender As Object, e As EventArgs) Handles ub10.Click
        ' An empty new code leaves everything unchanged.
        If tbNuevoCod.Text = "" Then
            Exit Sub
        End If

        CodigoActual = tbCodigo.Text
        ' answer is 24 while the rename runs and is reset to 0 afterwards.
        answer = 24

        Try
            ' Both codes are escaped before being placed in the SQL. The same escaped pair is
            ' applied to the employee, payroll, W3 correction and W2 serial tables, so related
            ' rows follow the new code.
            Dim nuevoCodigoSql As String = MySqlConnector.MySqlHelper.EscapeString(tbNuevoCod.Text)
            Dim codigoActualSql As String = MySqlConnector.MySqlHelper.EscapeString(CodigoActual)

            ' The four statements run in one transaction; any exception leaves it uncommitted and
            ' disposing it rolls back.
            Using cn As New MySqlConnector.MySqlConnection(Database.GetMariaDBConnString())
                cn.Open()
                Using tr = cn.BeginTransaction()
                    Using cmd = cn.CreateCommand()
                        cmd.Transaction = tr
                        For Each sentencia As String In {
                            "UPDATE Empleados SET codigo='" + nuevoCodigoSql + "' WHERE codigo='" + codigoActualSql + "'",
                            "UPDATE Nominas SET codigoNm='" + nuevoCodigoSql + "' WHERE codigoNm='" + codigoActualSql + "'",
                            "UPDATE W3Correccion SET Codigo='" + nuevoCodigoSql + "' WHERE Codigo='" + codigoActualSql + "'",
                            "UPDATE W2NumSerieAnual SET CodigoEmp='" + nuevoCodigoSql + "' WHERE CodigoEmp='" + codigoActualSql + "'"}
                            cmd.CommandText = sentencia
                            cmd.ExecuteNonQuery()
                        Next
                    End Using
                    tr.Commit()
                End Using
            End Using
        Catch ex As Exception
            answer = 0
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Atención")
            Exit Sub
        End Try

        answer = 0
        ReadEmpleados()
        FillActiveList()
        ub2.Visible = False
        Label51.Visible = False
        Panel5.Visible = False
        Panel2.Visible = False
        Panel1.Visible = True

        ' The code box shows the new code only after the list has been reloaded.
        tbCodigo.Text = tbNuevoCod.Text
    End Sub
    Private Sub ub11_Click(sender As Object, e As EventArgs) Handles ub11.Click
        Panel5.Visible = False
    End Sub

End Class
