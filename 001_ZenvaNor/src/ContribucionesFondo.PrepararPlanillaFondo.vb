Imports System.Data.OleDb
Imports MySqlConnector
Imports System.Windows.Forms
Partial Public Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Private Sub tbDuenoTit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub

    Private Sub tbDuenoTit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDuenoTit.Leave
        ' Unchanged text skips the database write, unless the last save failed.
        If Trim(tbDuenoTit.Text) = ActualValor6 And Not ContactoPendiente Then
            Return
        End If
        ' Saves every owner and contact field, not only the title, so edits made in the other
        ' boxes are written here too.
        SavePersonaContacto()
        ' Updated after the save, so the next Leave compares against what was just submitted.
        ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub

    Private Sub mDuenoTel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then ActualValor7 = Trim(mDuenoTel.Text)
    End Sub

    Private Sub mDuenoTel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mDuenoTel.Leave
        If Trim(mDuenoTel.Text) = ActualValor7 And Not ContactoPendiente Then
            Return
        End If
        SavePersonaContacto()
        ActualValor7 = Trim(mDuenoTel.Text)
    End Sub

    Private Sub tbNumPtin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumPtin.Leave
        ' No Enter handler feeds ActualValor4; it changes only here, after each save.
        If Trim(tbNumPtin.Text) <> ActualValor4 Then
            FilesDef.DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            FilesDef.DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub

    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all seven owner and contact values in one UPDATE, then copies them into SysDatos so
    ''' other screens see them without rereading.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Dim Sysdata As New MySqlConnection(ConnString)
        Sysdata.Open()

        Dim comm As New MySqlCommand("", Sysdata)

        Try
            ' The statement has no WHERE clause, so the same values go to every row of SysData.
            sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, PerContacto=@PerContacto, " _
                & "PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
            comm.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
            comm.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
            comm.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
            comm.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
            comm.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
            comm.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
            comm.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery succeeds; on an error the SysDatos copies keep
            ' their old values.
            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False
        Catch ex As Exception
            ' Errors are shown and swallowed, so the Leave handlers still go on to update their
            ' ActualValor snapshot; ContactoPendiente makes the next Leave save again.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        Finally
            Sysdata.Close()
        End Try
    End Sub

    Private Sub ComboBox1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDown
        ' While a load is running the list is left alone; otherwise opening it wipes the previous
        ' year's results before a new pick.
        If FlagStart Then
            Return
        End If
        ClearScreen()
        Me.Focus()
    End Sub
    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Returns while FlagStart is set, so selection changes made during a load do not start
        ' another load; it also returns when answer holds 156.
        If FlagStart Or answer = 156 Then
            Return
        End If
        PrepPlanCMD()
        tbFonOfic.Focus()
    End Sub

    Private Sub PrepPlanCMD()
        ' Raised for the whole run so the combo handlers ignore events fired meanwhile, and
        ' lowered again once the sheet is built.
        FlagStart = True
        PrepararPlanillaFondo()
        FlagStart = False
    End Sub

    ''' <summary>
    ''' Pass one walks Empleados and assigns slots in row order to the first ten distinct class
    ''' keys. Pass two sums each employee's Nominas pay for the fiscal year and adds it to the slot
    ''' whose key matches. It then fills counts and totals, loads fund data and lists paid employees
    ''' who have no class.
    ''' </summary>
    Private Sub PrepararPlanillaFondo()
        Dim erroring As Integer
        ' Each entry is {employee code, trimmed name} for an unclassified employee whose
        ' fiscal-year pay is non-zero.
        Dim sinClasif As New List(Of String())
        Me.Cursor = Cursors.WaitCursor
        ClearScreen()
        ClearTotales()
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        ' Counts classified employees with non-zero pay; it becomes unEmpTot.
        Temp = 0

        Dim Sysdata As New MySqlConnection(ConnString)
        ' The same command object is executed again for pass two.
        Dim command As New MySqlCommand("SELECT * FROM Empleados", Sysdata)
        Dim Reader As MySqlDataReader

        Sysdata.Open()
        Reader = command.ExecuteReader()
        Do While Reader.Read()
            c = Trim(Reader!ClaFondo.ToString)
            ' A ClaFondo of "0" or blank means the employee has no class, so no slot is claimed.
            If c = "0" Or c = "" Then

            Else
                Dim sp(3) As String
                ' SplitString fills sp, and its return value is stored in sp(3). Below, sp(1) is
                ' used as the class label, sp(2) as the key and sp(3) as the group. The key is
                ' compared without its leading zeros, as the key editors show it ("0005" as "5").
                sp(3) = SplitString(c, "|", sp)
                rv = sp(2).TrimStart("0"c)
                ' The empty branches mean the key already owns a slot, so nothing is done.
                If rv = unClave01.Text Then

                ElseIf rv = unClave02.Text Then

                ElseIf rv = unClave03.Text Then

                ElseIf rv = unClave04.Text Then

                ElseIf rv = unClave05.Text Then

                ElseIf rv = unClave06.Text Then

                ElseIf rv = unClave07.Text Then

                ElseIf rv = unClave08.Text Then

                ElseIf rv = unClave09.Text Then

                ElseIf rv = unClave10.Text Then

                Else
                    ' A slot counts as free while its key editor holds -1. For example, with slots
                    ' 1 and 2 taken and sp holding label A, key 7 and group 3, slot 3 gets key 7,
                    ' group 3 and label A.
                    If unClave01.Value = -1 Then
                        unClave01.Value = CInt(sp(2))
                        unGrupo01.Value = CInt(sp(3))
                        Clasif01.Text = sp(1)
                    ElseIf unClave02.Value = -1 Then
                        unClave02.Value = CInt(sp(2))
                        unGrupo02.Value = CInt(sp(3))
                        Clasif02.Text = sp(1)
                    ElseIf unClave03.Value = -1 Then
                        unClave03.Value = CInt(sp(2))
                        unGrupo03.Value = CInt(sp(3))
                        Clasif03.Text = sp(1)
                    ElseIf unClave04.Value = -1 Then
                        unClave04.Value = CInt(sp(2))
                        unGrupo04.Value = CInt(sp(3))
                        Clasif04.Text = sp(1)
                    ElseIf unClave05.Value = -1 Then
                        unClave05.Value = CInt(sp(2))
                        unGrupo05.Value = CInt(sp(3))
                        Clasif05.Text = sp(1)
                    ElseIf unClave06.Value = -1 Then
                        unClave06.Value = CInt(sp(2))
                        unGrupo06.Value = CInt(sp(3))
                        Clasif06.Text = sp(1)
                    ElseIf unClave07.Value = -1 Then
                        unClave07.Value = CInt(sp(2))
                        unGrupo07.Value = CInt(sp(3))
                        Clasif07.Text = sp(1)
                    ElseIf unClave08.Value = -1 Then
                        unClave08.Value = CInt(sp(2))
                        unGrupo08.Value = CInt(sp(3))
                        Clasif08.Text = sp(1)
                    ElseIf unClave09.Value = -1 Then
                        unClave09.Value = CInt(sp(2))
                        unGrupo09.Value = CInt(sp(3))
                        Clasif09.Text = sp(1)
                    ElseIf unClave10.Value = -1 Then
                        unClave10.Value = CInt(sp(2))
                        unGrupo10.Value = CInt(sp(3))
                        Clasif10.Text = sp(1)
                        ' Filling the tenth slot ends pass one, so later rows are not examined and
                        ' any further keys get no slot.
                        Exit Do
                    End If
                End If
                erroring = 95
            End If
        Loop
        Reader.Close()
        Sysdata.Close()

        ' Holds per-slot employee counts, indexed 1 to 10 to match the slot numbers; index 0 is
        ' unused.
        vlr = New String(10) {}
        valor = ComboBox1.SelectedItem
        TNeto = 0
        ' The range runs from July 1 of the year before to June 30 of the chosen year. Choosing
        ' 2024 gives Desde "20230701" and Hasta "20240630".
        valor = (valor - 1) & "0701"
        valor1 = ComboBox1.SelectedItem & "0630"
        flagg = 0
        ProcessDialog.ShowProcess()
        ProcessDialog.Refresh()

        ' Reopens the connection closed after pass one and reruns the same employee query.
        Sysdata.Open()
        Reader = command.ExecuteReader()
        Do While Reader.Read()
            CodigoActual = Reader!Codigo.ToString
            ProcessDialog.Label1.Text = CodigoActual & " - " & Trim(Reader!Nombre.ToString)
            ProcessDialog.Refresh()
            ' Lets queued window messages run between employees so the progress dialog repaints;
            ' flagg is checked right after.
            Application.DoEvents()

            ' A value of 1 abandons the run through error1. The check comes before this employee's
            ' inner connection opens, so no inner connection is left open.
            If flagg = 1 Then
                GoTo error1
            End If
            c = Trim(Reader!ClaFondo.ToString)
            sql = "SELECT SUM(TotalPagos) AS TDevengado FROM Nominas WHERE CodigoNM=@CodigoNM" _
                & " AND FechaNM BETWEEN @Desde AND @Hasta"
            ' A second connection is used because Sysdata still has the employee reader open, and
            ' MySqlConnector allows only one open reader per connection.
            Dim CompConnex As New MySqlConnection(ConnString)
            Dim CompCmd As New MySqlCommand(sql, CompConnex)
            CompCmd.Parameters.AddWithValue("@CodigoNM", CodigoActual)
            CompCmd.Parameters.AddWithValue("@Desde", valor)
            CompCmd.Parameters.AddWithValue("@Hasta", valor1)
            Dim CompReader As MySqlDataReader

            CompConnex.Open()
            CompReader = CompCmd.ExecuteReader()
            CompReader.Read()
            ' SUM returns NULL when the employee has no Nominas rows in the range, so that
            ' employee is skipped and is neither counted nor listed.
            If IsDBNull(CompReader!TDevengado) Then

            Else

                b = CompReader!TDevengado

                ' Employees whose pay sums to zero are also left out of every total and list.
                If b = 0 Then

                Else
                    If c = "0" Or c = "" Then
                        sinClasif.Add({CodigoActual, Trim(Reader!Nombre.ToString)})
                    Else
                        Dim sp(3) As String
                        sp(3) = SplitString(c, "|", sp)
                        rv = sp(2).TrimStart("0"c)
                        ' Counted even when the key matches none of the ten slots. In that case
                        ' the pay is added nowhere, but the employee still appears in unEmpTot.
                        Temp = Temp + 1
                        If rv = "" Then
                            ' A blank key part goes into TNeto instead of a slot.
                            TNeto = TNeto + Val(CompReader!TDevengado)
                        ElseIf rv = unClave01.Text Then
                            un01.Value = un01.Value + b
                            vlr(1) = vlr(1) + 1
                        ElseIf rv = unClave02.Text Then
                            un02.Value = un02.Value + b
                            vlr(2) = vlr(2) + 1
                        ElseIf rv = unClave03.Text Then
                            un03.Value = un03.Value + b
                            vlr(3) = vlr(3) + 1
                        ElseIf rv = unClave04.Text Then
                            un04.Value = un04.Value + b
                            vlr(4) = vlr(4) + 1
                        ElseIf rv = unClave05.Text Then
                            un05.Value = un05.Value + b
                            vlr(5) = vlr(5) + 1
                        ElseIf rv = unClave06.Text Then
                            un06.Value = un06.Value + b
                            vlr(6) = vlr(6) + 1
                        ElseIf rv = unClave07.Text Then
                            un07.Value = un07.Value + b
                            vlr(7) = vlr(7) + 1
                        ElseIf rv = unClave08.Text Then
                            un08.Value = un08.Value + b
                            vlr(8) = vlr(8) + 1
                        ElseIf rv = unClave09.Text Then
                            un09.Value = un09.Value + b
                            vlr(9) = vlr(9) + 1
                        ElseIf rv = unClave10.Text Then
                            un10.Value = un10.Value + b
                            vlr(10) = vlr(10) + 1
                        End If
                    End If
                End If
            End If

            erroring = 195
            CompReader.Close()
            CompConnex.Close()
        Loop
        Reader.Close()
        Sysdata.Close()
        ProcessDialog.Dispose()
        Me.Cursor = Cursors.Default

        ' A slot's employee count is shown only when its pay total is positive.
        If un01.Value > 0 Then unEmp01.Value = vlr(1)
        If un02.Value > 0 Then unEmp02.Value = vlr(2)
        If un03.Value > 0 Then unEmp03.Value = vlr(3)
        If un04.Value > 0 Then unEmp04.Value = vlr(4)
        If un05.Value > 0 Then unEmp05.Value = vlr(5)
        If un06.Value > 0 Then unEmp06.Value = vlr(6)
        If un07.Value > 0 Then unEmp07.Value = vlr(7)
        If un08.Value > 0 Then unEmp08.Value = vlr(8)
        If un09.Value > 0 Then unEmp09.Value = vlr(9)
        If un10.Value > 0 Then unEmp10.Value = vlr(10)

        ' Runs only after every slot total and TNeto are complete.
        SumarNetoActualYPreliminar()

        unEmpTot.Text = Temp
        AnoAUsar = ComboBox1.Text
        GetFondoData()
        ' Called only on a normal finish; the error1 path never shows the unclassified list.
        MostrarEmpleadosSinClasificacion(sinClasif)
        Me.Cursor = Cursors.Default
        Return
' Cancel path: closes what pass two had open and restores the UI, without filling counts or fund
' data.
error1:
        erroring = 200

        Try
            ' Each close is wrapped separately so that a failure in one still lets the other close
            ' and the dialog dispose.
            Reader.Close()
        Catch
        End Try

        Try
            Sysdata.Close()
        Catch
        End Try

        ProcessDialog.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
End Class
