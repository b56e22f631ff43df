Imports System.IO
Imports Microsoft.VisualBasic
Imports MySqlConnector
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.Runtime.InteropServices
#Region "Partial Class"
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles each key released in the social security box. An empty box clears the ug2 selection.
    ''' Enter or Tab moves on to TurnCodigoToUG3, but only when tbNumInic holds exactly 9
    ''' characters. Any other key looks up the employee whose SegSoc equals the ParseChar result,
    ''' takes that employee's Codigo and selects the matching ug2 row, so the row follows the
    ''' typing.
    ''' </summary>
    Private Sub mBSegSoc_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles mBSegSoc.KeyUp

        If Len(mBSegSoc.Text) = 0 Then
            ug2.Selected.Rows.Clear()
        Else
            ' ib is computed before the key test, so both the Enter/Tab path and the lookup path
            ' see the current text.
            ib = ParseChar(mBSegSoc.Text, "-")

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                ' If the serial number is not 9 characters long, the typed number is discarded and
                ' focus returns here, so nothing reaches ug3.
                If Len(tbNumInic.Text) <> 9 Then
                    MsgId = "FaltaNumeroSerie"
                    ErrMsgDialog.ShowDialog()
                    ug2.Selected.Rows.Clear()
                    mBSegSoc.Text = ""
                    mBSegSoc.Focus()
                    Exit Sub
                Else
                    TurnCodigoToUG3()
                End If
            Else
                Dim conn As New MySqlConnection(ConnString)
                Dim Cmd As MySqlCommand = conn.CreateCommand
                Cmd.CommandText = "SELECT * FROM Empleados WHERE SegSoc=@SegSoc"
                Cmd.Parameters.AddWithValue("@SegSoc", ib)
                conn.Open()
                Dim dr As MySqlDataReader = Cmd.ExecuteReader()
                Try
                    ' The result of Read is not checked. When no employee matches, reading Codigo
                    ' throws and the outer Catch closes the reader and connection.
                    dr.Read()
                    CodigoEnUso = dr("Codigo")
                    dr.Close()
                    conn.Close()
                    ' The reader and connection are already closed here, so the grid search runs
                    ' without holding the database open.
                    If ug2.Rows.Count = 0 Then
                        mBSegSoc.Text = ""
                        mBSegSoc.Focus()
                        Exit Sub
                    End If

                    With ug2
                        If .Rows.Count > 0 Then
                            For Each rowx In .Rows
                                i2 = rowx.Index
                                Try
                                    ' InStr returning 1 means the first cell begins with the code.
                                    ' The first such row in grid order is selected and activated,
                                    ' and its cells 0 and 2 are kept in valor and valor1.
                                    If InStr(ug2.Rows(i2).Cells(0).Value, CodigoEnUso) = 1 Then
                                        ug2.Selected.Rows.Clear()
                                        ug2.Rows(i2).Selected = True
                                        ug2.Rows(i2).Activate()
                                        valor = ug2.Rows(i2).Cells(0).Value
                                        valor1 = ug2.Rows(i2).Cells(2).Value
                                        Exit Sub
                                    End If
                                Catch
                                    Exit Sub
                                End Try
                            Next
                        End If
                    End With
                    ' This is reached only when no row matched, so no row stays selected.
                    ug2.Selected.Rows.Clear()

                Catch
                    dr.Close()
                    conn.Close()
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the processing list in ug3 for AnoInUse, accepting only years 2017 through 2026.
    ''' From 2021 on, the serial number comes from NumerSerieGetLast21, with a fixed starting value
    ''' if that leaves tbNumInic empty. The ranges at or below 2018 and at or above 2019 do not
    ''' overlap, so exactly one pair of load and reset procedures runs.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click

        If AnoInUse > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog() : Exit Sub
        ElseIf AnoInUse < 2017 Then
            MsgId = "AnoPrevioUsar16"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If

        If AnoInUse >= 2021 Then
            NumerSerieGetLast21()
            NSer = Trim(tbNumInic.Text)
            If NSer = "" Then
                NSer = 800000101
                tbNumInic.Text = NSer
            End If
        End If

        ' Clearing the source and layouts first keeps columns from the previous year's grid out of
        ' the new one.
        ug3.DataSource = "" : ug3.ResetLayouts()

        If AnoInUse <= 2018 Then
            ShowUltragridForEmpleadosProcess()
            ResetNuevosNumeros()
        End If
        If AnoInUse >= 2019 Then
            ShowUltragridForEmpleadosProcess2019()
            ResetNuevosNumeros2019()
        End If
        Panel1.Visible = False
        tbTotEmpProc.Text = ug3.Rows.Count

        ' FlagStart is True only while tbNumInic is rewritten, so code that tests FlagStart sees
        ' this write as a start-up change.
        FlagStart = True : tbNumInic.Text = NSer : FlagStart = False
        tbNombre.Focus()

    End Sub
    ''' <summary>
    ''' Restores the saved contact person from W2PersonaCont.nm17 in AppDir's InfoX folder.
    ''' OpenOrCreate creates an empty file when none exists. Deserialize then fails, and the Catch
    ''' closes the stream and leaves the fields unchanged.
    ''' </summary>
    Private Sub ub3_Click(sender As System.Object, e As System.EventArgs) Handles ub3.Click

        Dim fs As FileStream = Nothing
        Try
            fs = New FileStream(AppDir & "InfoX\" & "W2PersonaCont.nm17", FileMode.OpenOrCreate)
            Dim formatter As New BinaryFormatter
            Dim dataContainer As W2PersonaDatos
            dataContainer = CType(formatter.Deserialize(fs), W2PersonaDatos)
            W2PerCont = dataContainer
            fs.Close()
        Catch
            If fs IsNot Nothing Then fs.Close()
            Exit Sub
        End Try

        tbPers.Text = W2PerCont.wPerCon
        mPerTel.Text = W2PerCont.wTelPCont
        tbPerExt.Text = W2PerCont.wTelPExt
        mPerFax.Text = W2PerCont.wTelFaxPer
        tbEmail.Text = W2PerCont.wEmailPer
        tbPin.Text = W2PerCont.wCnaFed
        mEinAgente.Text = W2PerCont.wNumPat
        Refresh()

    End Sub

    Private Sub ub4_Click(sender As System.Object, e As System.EventArgs) Handles ub4.Click

        MainScreen.Activate() : MyBase.Dispose() : Exit Sub

    End Sub

    ''' <summary>
    ''' Shared by ub5 and ub20. Flg = 1 marks processing; in ub27 only Flg = 2 selects the IRS
    ''' exporters. valz1 = 0 then routes ub27 to the Excel exporters.
    ''' </summary>
    Private Sub ub5_Click(sender As System.Object, e As System.EventArgs) Handles ub5.Click, ub20.Click

        Flg = 1 'Indica pricesamiento
        If Modv(0) = "1" And SiWpd = False Then
            MsgId = "W2NotReady18"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If

        If AnoInUse > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If

        If AnoInUse <= 2018 Then
            If Len(tbNumInic.Text) <> 9 Then
                MsgId = "FaltaNumeroSerie"
                ErrMsgDialog.ShowDialog()
                tbNumInic.Focus() : Exit Sub
            End If
        End If

        If ug3.Rows.Count - 1 < 0 Then
            MsgId = "NadieEnPrintListW2"
            ErrMsgDialog.ShowDialog() : tbNombre.Focus() : Exit Sub
        Else
            ' This message is advisory only. Its answer is not read, and processing continues.
            MsgId = "SugerimosRevisarPlanillas"
            ErrMsgDialog.ShowDialog()
        End If

        ' From 2021 on, the option to reset the yearly serial numbers is skipped.
        If AnoInUse >= 2021 Then GoTo St007
        If ck3.Checked Then
            MsgId = "SeguroReinicial"
            ErrMsgDialog.ShowDialog()
            ' Refusing turns answer into 255 and stops before the W2NumSerieAnual rows for the
            ' year are deleted.
            If answer = 1 Then answer = 255 : Exit Sub
            sql = "DELETE FROM W2NumSerieAnual WHERE Ano='" & AnoInUse & "'"
            ExecuteSQLCmd(sql)
        End If
St007:
        Flgv(1) = "2" : valz1 = 0 : W2ImprimirExportar()

    End Sub

    ''' <summary>
    ''' Shared by ub9, ub17 and ub19. It runs the checks in order and opens Imprimir with
    ''' FormToPrint set to the W2 list.
    ''' </summary>
    Private Sub ub9_Click(sender As System.Object, e As System.EventArgs) Handles ub9.Click, ub17.Click, ub19.Click

        If Demo = "Si" And SiWpd = False Then
            DemoMensaje() : ListBox1.Focus() : Exit Sub
        End If

        If ug3.Rows.Count - 1 < 0 Then
            MsgId = "NadieEnPrintListW2"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If

        If AnoInUse <= 2018 Then
            If Len(tbNumInic.Text) <> 9 Then
                MsgId = "FaltaNumeroSerie"
                ErrMsgDialog.ShowDialog()
                tbNumInic.Focus() : Exit Sub
            End If
        End If

        ' A confirmation number that is not 11 characters long only warns. Printing continues
        ' unless the dialog returns 1.
        If Len(tbNumConf.Text) <> 11 Then
            MsgId = "FaltaNumeroConfRadElec"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then Exit Sub
        End If

        ' From 2019 on, the check for an empty second cell is skipped.
        If AnoInUse >= 2019 Then GoTo S0010
        With ug3
            Try
                If .Rows.Count > -1 Then
                    For Each rowx In .Rows
                        i2 = rowx.Index
                        ' One row with a null second cell blocks the whole printout and sets
                        ' answer to 5.
                        If IsDBNull(ug3.Rows(i2).Cells(1).Value) Then
                            MsgId = "W2NoImprimirComplete" : ErrMsgDialog.ShowDialog() : answer = 5
                            Exit Sub
                        End If
                    Next
                End If
            Catch ex As Exception
                RenvoDor.Show(ex.Message, , "Atención")
                answer = 5 : Exit Sub
            End Try
        End With

S0010:

15:
        Flgv(1) = "4"
        FormToPrint = "ImprimirListadoW2"
        Imprimir.ShowDialog()

    End Sub

    ''' <summary>
    ''' The first failing check picks the message. With both checks passed, it exports with valz1 =
    ''' 0.
    ''' </summary>
    Private Sub ub10_Click(sender As System.Object, e As System.EventArgs) Handles ub10.Click

        If AnoInUse < 2017 Then
            MsgId = "CorrerConNm2017"
        ElseIf ug3.Rows.Count - 1 < 0 Then
            MsgId = "NadieEnPrintListW2"
        Else
            Flgv(1) = "2" : valz1 = 0 : W2ImprimirExportar() : Exit Sub
        End If
        ErrMsgDialog.ShowDialog() : tbNombre.Focus() : Exit Sub

    End Sub

    ''' <summary>
    ''' Exports with valz1 = 1, which makes ub27 take the SetParaMagnetico path. Here NSer must be
    ''' non-empty for every year.
    ''' </summary>
    Private Sub ub11_Click(sender As Object, e As EventArgs) Handles ub11.Click

XX00:
        If Modv(0) = "1" Then
            MsgId = "W2NotReady"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If
        If AnoInUse < 2017 Then
            MsgId = "CorrerConNm2017" : GoTo stopstop
        ElseIf ug3.Rows.Count - 1 < 0 Then
            MsgId = "NadieEnPrintListW2" : GoTo stopstop
        ElseIf NSer = "" Then
            MsgId = "FaltaNumeroSerie" : GoTo stopstop
        Else
            Flgv(1) = "2" : valz1 = 1 : W2ImprimirExportar() : Exit Sub
        End If
stopstop:
        ErrMsgDialog.ShowDialog() : tbNombre.Focus()

    End Sub

    Private Sub ub12_Click(sender As System.Object, e As System.EventArgs) Handles ub12.Click

        UltraGroupBox5.Visible = False : tbNombre.Focus() : Exit Sub

    End Sub

    ''' <summary>
    ''' Maps rbS1 through rbS8 to W2Sort 0 through 7. If several were checked, the last one wins,
    ''' and with none checked the stored order stays. The choice is saved before SearchW2s reloads
    ''' the list.
    ''' </summary>
    Private Sub ub13_Click(sender As System.Object, e As System.EventArgs) Handles ub13.Click

        If rbS1.Checked Then Compdata.W2Sort = 0
        If rbS2.Checked Then Compdata.W2Sort = 1
        If rbS3.Checked Then Compdata.W2Sort = 2
        If rbS4.Checked Then Compdata.W2Sort = 3
        If rbS5.Checked Then Compdata.W2Sort = 4
        If rbS6.Checked Then Compdata.W2Sort = 5
        If rbS7.Checked Then Compdata.W2Sort = 6
        If rbS8.Checked Then Compdata.W2Sort = 7

        CompdataXmlSaveNormal()
        SearchW2s()
        UltraGroupBox5.Visible = False : tbNombre.Focus() : Exit Sub

    End Sub

    ''' <summary>
    ''' Stores the chosen year both for this run (AnoInUse) and as the default (AnoDefault), and
    ''' sets Cp to 2 before searching.
    ''' </summary>
    Private Sub ub14_Click(sender As System.Object, e As System.EventArgs) Handles ub14.Click

        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        Cp = 2
        SearchW2s()

    End Sub

    Private Sub ub15_Click(sender As System.Object, e As System.EventArgs) Handles ub15.Click

        Panel4.Visible = False : tbNombre.Focus() : Exit Sub

    End Sub

    Private Sub ub16_Click(sender As System.Object, e As System.EventArgs) Handles ub16.Click

        FormToPrint = "ImprimirListadoW2Errores"
        Imprimir.ShowDialog() : Exit Sub

    End Sub

    ''' <summary>
    ''' Same as ub11, except that NSer is required only for 2018 and earlier.
    ''' </summary>
    Private Sub ub18_Click(sender As System.Object, e As System.EventArgs) Handles ub18.Click

FT014:
        If Modv(0) = "1" Then
            MsgId = "W2NotReady"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If
        If ug3.Rows.Count - 1 < 0 Then
            MsgId = "NadieEnPrintListW2" : GoTo stopit
        Else
            If AnoInUse <= 2018 Then
                If NSer = "" Then
                    MsgId = "FaltaNumeroSerie" : GoTo stopit
                End If
            End If
            Flgv(1) = "2" : valz1 = 1 : W2ImprimirExportar() : Exit Sub
        End If
stopit:
        ErrMsgDialog.ShowDialog() : tbNombre.Focus() : Exit Sub

    End Sub

    Private Sub ub25_Click(sender As System.Object, e As System.EventArgs) Handles ub25.Click

        Panel5.Visible = False : Exit Sub

    End Sub

    ''' <summary>
    ''' answer is reset first so that a 255 left by an earlier step is not read as this save
    ''' failing. Panel5 stays open when the save fails.
    ''' </summary>
    Private Sub ub26_Click(sender As System.Object, e As System.EventArgs) Handles ub26.Click

        answer = 0 : SaveW2SegSoc() : If answer = 255 Then Exit Sub
        Panel5.Visible = False : Exit Sub

    End Sub

    ''' <summary>
    ''' Saves the Social Security data, then picks one exporter. Flg 2 with a year from 2021 goes to
    ''' the IRS command builders. Otherwise valz1 0 picks the Excel exporter for the year; for
    ''' example, Flg 1, valz1 0 and 2024 runs W2MagneticoExcel2024. valz1 1 runs SetParaMagnetico
    ''' and then the 2019-or-later IRS builder or the older one.
    ''' </summary>
    Private Sub ub27_Click(sender As System.Object, e As System.EventArgs) Handles ub27.Click

        answer = 0 : SaveW2SegSoc() : If answer = 255 Then Exit Sub

        If ck1.Checked = True Then SaveDefault()

        ' With Flg 2 and a year before 2021, none of these branches match, and the choice falls to
        ' valz1 below.
        If Flg = 2 Then
            If AnoInUse >= 2026 Then
                W2MagneticoIRS26CMD() : GoTo ding
            ElseIf AnoInUse >= 2023 Then
                W2MagneticoIRS23CMD() : GoTo ding
            ElseIf AnoInUse = 2022 Then
                W2MagneticoIRS22CMD() : GoTo ding
            ElseIf AnoInUse = 2021 Then
                W2MagneticoIRS21CMD() : GoTo ding
            End If
        End If

        If valz1 = 0 Then
            If AnoInUse >= 2025 Then
                W2MagneticoExcel2025() : GoTo ding
            ElseIf AnoInUse = 2024 Then
                W2MagneticoExcel2024() : GoTo ding
            ElseIf AnoInUse = 2023 Then
                W2MagneticoExcel2023() : GoTo ding
            ElseIf AnoInUse = 2022 Then
                W2MagneticoExcel2022() : GoTo ding
            ElseIf AnoInUse = 2021 Then
                W2MagneticoExcel2021() : GoTo ding
            ElseIf AnoInUse >= 2020 Then
                W2MagneticoExcel2020() : GoTo ding
            ElseIf AnoInUse = 2019 Then
                W2MagneticoExcel2019() : GoTo ding
            ElseIf AnoInUse = 2018 Then
                W2MagneticoExcel2018() : GoTo ding
            ElseIf AnoInUse = 2017 Then
                W2MagneticoExcel2017() : GoTo ding
            End If
        End If

        If valz1 = 1 Then
            SetParaMagnetico() : If answer = 255 Then GoTo ding
            If AnoInUse >= 2019 Then W2MagneticoIRS19CMD() Else W2MagneticoIRSCMD()
        End If

' Every path, including a SetParaMagnetico failure, ends by disposing ProcessDialog.
ding:
        ProcessDialog.Dispose() : Exit Sub

    End Sub
    ''' <summary>
    ''' Empties the agent and contact fields and sets rb01 and ck2 back to their initial choices.
    ''' </summary>
    Private Sub ub28_Click(sender As Object, e As EventArgs) Handles ub28.Click

        mNumPat.Text = ""
        tbPin.Text = ""
        tbACode.Text = ""
        tbName.Text = ""
        tbDir1.Text = ""
        tbDir2.Text = ""
        tbCiudad.Text = ""
        tbPais.Text = ""
        mZipcode.Text = ""
        tbPers.Text = ""
        mPerTel.Text = ""
        tbPerExt.Text = ""
        mPerFax.Text = ""
        tbEmail.Text = ""
        tbWFID.Text = ""
        mEinAgente.Text = ""
        rb01.Checked = True
        ck2.Checked = False

    End Sub

End Class
#End Region
