Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports LarcomAndYoung.Windows.Forms.ReSize
Imports MySqlConnector

Partial Public Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    'Movimientos variables

    ''' <summary>
    ''' Builds the row for the chosen quarter from the form, holding the flags in vlr and the date
    ''' text in f. It then either inserts a new F941X row or updates the existing one, depending on
    ''' ec and a lookup by key. After an insert, answer is 0 on success and 255 on failure.
    ''' </summary>
    Private Sub saveAmounts()
        'Revisar cual es el trimestre en uso
        If rbT1.Checked = True Then i9 = "1" & AnoInUse
        If rbT2.Checked = True Then i9 = "2" & AnoInUse
        If rbT3.Checked = True Then i9 = "3" & AnoInUse
        If rbT4.Checked = True Then i9 = "4" & AnoInUse

        ' The key is the quarter digit followed by the year: rbT2 with AnoInUse 2025 gives
        ' "22025". When no quarter is checked, i9 keeps its earlier value, and the method stops
        ' only if that value compares equal to zero.
        If i9 = 0 Then
            Exit Sub
        End If

        'Limpiar los vectores de uso
        i = 0
        ' Clears all 17 slots, 0 to 16, so that a box left unchecked is stored as an empty string
        ' and not a leftover "1" from an earlier save.
        While i < 17
            vlr(i) = ""
            i += 1
        End While

        'Cual radio button esta activado
        If rb91.Checked = True Then vlr(0) = "1"
        ' vlr(0) stays empty when neither rb91 nor rb92 is checked.
        If rb92.Checked = True Then vlr(0) = "2"

        'Marcar las Casillas con Valor
        If ck1.Checked = True Then vlr(1) = "1"
        If ck2.Checked = True Then vlr(2) = "1"
        If ck3.Checked = True Then vlr(3) = "1"

        If ck4a.Checked = True Then vlr(4) = "1"
        If ck4b.Checked = True Then vlr(5) = "1"
        If ck4c.Checked = True Then vlr(6) = "1"

        If ck5a.Checked = True Then vlr(7) = "1"
        If ck5b.Checked = True Then vlr(8) = "1"
        If ck5c.Checked = True Then vlr(9) = "1"
        If ck5d.Checked = True Then vlr(10) = "1"

        ' ck10 to ck13 fill slots 11 to 14, which map to pCk6a, pCk11, pCk12 and pCk13. The slot
        ' order must match the column order in both the INSERT and the UPDATE.
        If ck10.Checked = True Then vlr(11) = "1"
        If ck11.Checked = True Then vlr(12) = "1"
        If ck12.Checked = True Then vlr(13) = "1"
        If ck13.Checked = True Then vlr(14) = "1"

        ' ck6 and ck7 fill slots 15 and 16, which are written to pCk41 and pCk42.
        If ck6.Checked = True Then vlr(15) = "1"
        If ck7.Checked = True Then vlr(16) = "1"

        'Mes de Terminacion del empleo
        f = mFecError.Text

        'Es primera entrada?
        If tv = True Then
            ' Nothing on this form sets tv: every call follows an edit, so none is skipped.
            tv = False
            Exit Sub
        End If

        'Es edicion de un registro existente? 
        If ec = True Then
            ' A row for this key was already inserted during this session, so no lookup is needed.
            GoTo Actualizar
        End If

        'Verificar si el registro ya existe
        Try
            ' The lookup opens and closes its own connection and only checks whether any row with
            ' this pAno exists.
            sql = "SELECT * FROM F941X WHERE pAno='" & i9 & "'" 'Paso 1
            Using cn = New MySqlConnection(ConnString)
                cn.Open()
                Using cmd = New MySqlCommand(sql, cn)
                    Using dr = cmd.ExecuteReader
                        If dr.Read = True Then
                            ' Jumping out of the Using blocks still disposes the reader, the
                            ' command and the connection before the update runs.
                            GoTo Actualizar
                        End If 'dr.Read=True Then
                    End Using 'dr
                End Using 'cmd
            End Using 'cn
        Catch
            ' Any failure of the lookup leads to an insert. When the lookup finds no row, control
            ' also leaves the Try and reaches Grabar.
            GoTo Grabar
        End Try

Grabar:

        Try
            ' pFecRad is always written as an empty string. Text fields pass through
            ' MySqlHelper.EscapeString, while the editor values are joined in as text inside
            ' quotes.
            sql = "INSERT INTO F941X " &
                  "(pAno, pCual, pFecRad, pFecDes, pCk1, pCk2, pCk3, pCk4a, pCk4b, pCk4c, pCk5a, pCk5b, pCk5c, pCk5d, " &
                  "pCk6a, pCk11, pCk12, pCk13, pCk41, pCk42, " &
                  "p6b, p7a, p7b, p8a, p8b, p11b, p12b, p13b, p14a, p14b, p15a, p15b, p16a, p16b, p20a, p20b, p21a, p21b, p22a, p22b, " &
                  "pTe01, pTe02, pTe03, pTe04, pTe05, pTe06, pTe07, pTe08, pTe09, pTe10) " &
                  "VALUES('" & i9 & "', '" & vlr(0) & "', '', '" & MySqlHelper.EscapeString(f) & "', '" & vlr(1) & "', '" & vlr(2) & "', '" & vlr(3) & "', '" & vlr(4) & "', '" & vlr(5) & "', '" & vlr(6) & "', '" & vlr(7) & "', '" &
                  vlr(8) & "', '" & vlr(9) & "', '" & vlr(10) & "', '" & vlr(11) & "', '" & vlr(12) & "', '" & vlr(13) & "', '" & vlr(14) & "', '" & vlr(15) & "', '" & vlr(16) & "', '" &
                  unC01.Value & "', '" & un02.Value & "', '" & unC02.Value & "', '" & un03.Value & "', '" & unC03.Value & "', '" & unC04.Value & "', '" & unC05.Value & "', '" & unC06.Value & "', '" & un07.Value & "', '" & unC07.Value & "', '" &
                  un08.Value & "', '" & unC08.Value & "', '" & un09.Value & "', '" & unC09.Value & "', '" & un12.Value & "', '" & unC12.Value & "', '" & un13.Value & "', '" & unC13.Value & "', '" &
                  un14.Value & "', '" & unC14.Value & "', '" & MySqlHelper.EscapeString(tbDet01.Text) & "', '" & MySqlHelper.EscapeString(tbDet02.Text) & "', '" & MySqlHelper.EscapeString(tbDet03.Text) & "', '" & MySqlHelper.EscapeString(tbDet04.Text) & "', '" & MySqlHelper.EscapeString(tbDet05.Text) & "', '" & MySqlHelper.EscapeString(tbDet06.Text) & "', '" & MySqlHelper.EscapeString(tbDet07.Text) & "', '" & MySqlHelper.EscapeString(tbDet08.Text) & "', '" & MySqlHelper.EscapeString(tbDet09.Text) & "', '" & MySqlHelper.EscapeString(tbDet10.Text) & "')"
            ExecuteSQLCmd(sql)
        Catch ex As Exception
            ' ec stays False on failure, so the next save runs the lookup again before choosing
            ' between insert and update.
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        ' Marks the row as existing so that later saves in this form go straight to Actualizar.
        ec = True
        answer = 0
        Exit Sub

Actualizar:

220:
        ' Writes the same values as the insert, column for column, to the row whose pAno matches
        ' the quarter key. pAno itself is not changed.
        sql = "UPDATE F941X SET " &
          "pCual='" & vlr(0) & "', pFecRad='" & "', pFecDes='" & MySqlHelper.EscapeString(f) & "', pCk1='" & vlr(1) & "', pCk2='" & vlr(2) & "', pCk3='" & vlr(3) & "', pCk4a='" & vlr(4) & "', pCk4b='" & vlr(5) & "', " &
          "pCk4c='" & vlr(6) & "', pCk5a='" & vlr(7) & "', pCk5b='" & vlr(8) & "', pCk5c='" & vlr(9) & "', pCk5d='" & vlr(10) & "', pCk6a='" & vlr(11) & "', pCk11='" & vlr(12) & "', pCk12='" & vlr(13) & "', pCk13='" & vlr(14) & "', pCk41='" & vlr(15) & "', pCk42='" & vlr(16) & "', p6b='" & unC01.Value & "', " &
          "p7a='" & un02.Value & "', p7b='" & unC02.Value & "', p8a='" & un03.Value & "', p8b='" & unC03.Value & "', p11b='" & unC04.Value & "', p12b='" & unC05.Value & "', p13b='" & unC06.Value & "', p14a='" & un07.Value & "', " &
          "p14b='" & unC07.Value & "', p15a='" & un08.Value & "', p15b='" & unC08.Value & "', p16a='" & un09.Value & "', p16b='" & unC09.Value & "', p20a='" & un12.Value & "', p20b='" & unC12.Value & "', p21a='" & un13.Value & "', " &
          "p21b='" & unC13.Value & "', p22a='" & un14.Value & "', p22b='" & unC14.Value & "', pTe01='" & MySqlHelper.EscapeString(tbDet01.Text) & "', pTe02='" & MySqlHelper.EscapeString(tbDet02.Text) & "', pTe03='" & MySqlHelper.EscapeString(tbDet03.Text) & "', pTe04='" & MySqlHelper.EscapeString(tbDet04.Text) & "', " &
          "pTe05='" & MySqlHelper.EscapeString(tbDet05.Text) & "', pTe06='" & MySqlHelper.EscapeString(tbDet06.Text) & "', pTe07='" & MySqlHelper.EscapeString(tbDet07.Text) & "', pTe08='" & MySqlHelper.EscapeString(tbDet08.Text) & "', pTe09='" & MySqlHelper.EscapeString(tbDet09.Text) & "', pTe10='" & MySqlHelper.EscapeString(tbDet10.Text) & "' " &
          "WHERE pAno='" & i9 & "'"
        ExecuteSQLCmd(sql)
    End Sub

    ''' <summary>
    ''' Prints the instruction sheet for the year in use. 2026 and later use the 26 routine, 2024
    ''' and 2025 use the 24 routine, and earlier years print nothing.
    ''' </summary>
    Private Sub ub1_Click(sender As System.Object, e As System.EventArgs) Handles ub1.Click
        If AnoInUse >= 2026 Then Call PrintForms.Print941PRXir26() Else If AnoInUse >= 2024 Then Call PrintForms.Print941PRXir24()
    End Sub

    Private Sub ub2_Click(sender As System.Object, e As System.EventArgs) Handles ub2.Click

        'Cual Trim esta seleccionado?
        If rbT1.Checked = False And rbT2.Checked = False And rbT3.Checked = False And rbT4.Checked = False Then
            MsgId = "EscojaTrimPrimero"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        ' MsgId is set before the signer checks so that ErrMsgDialog shows the signer message if
        ' one of them fails.
        MsgId = "PlanSSInfoFirma"

        'Verificar si se tienen todos los datos
        If rbF1.Checked = True Then
            ' Trim of a blank box returns an empty string, which compares equal to Nothing in
            ' Visual Basic, so a box holding only spaces counts as missing. rbF1 requires the
            ' contact person and the position.
            If (Trim(tbPerCont.Text) = Nothing) Or (Trim(tbPerPos.Text) = Nothing) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' rbF2 requires the owner or representative name and the title instead.
        If rbF2.Checked = True Then
            If (Trim(tbDuenoRep.Text) = Nothing) Or (Trim(tbDuenoTit.Text) = Nothing) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        'Se llena el numero de patrono staggered?
        If rbE2.Checked = True Then
            ' With rbE2, the preparer's PTIN must exist. It is tested for DBNull before Trim is
            ' applied, and then rejected if it is blank.
            MsgId = "NoExistNumPTin"

            'Falta el numero?
            If IsDBNull(DatosPrep.EspPTIN) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            If Trim(DatosPrep.EspPTIN) = "" Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' Word carries the quarter digit, 1 to 4, that the print routine reads.
        If rbT1.Checked = True Then Word = "1"
        If rbT2.Checked = True Then Word = "2"
        If rbT3.Checked = True Then Word = "3"
        If rbT4.Checked = True Then Word = "4"

        ' AnoInUse 2026 and later prints with Print941PRX26, while 2024 and 2025 print with
        ' Print941PRX24. Earlier years print nothing.
        If AnoInUse >= 2026 Then Print941PRX26(Me) Else If AnoInUse >= 2024 Then Print941PRX24(Me)

        Exit Sub
    End Sub

    Private Sub ub3_Click(sender As System.Object, e As System.EventArgs) Handles ub3.Click
        ' Returns to MainScreen and disposes this form without calling saveAmounts.
        MainScreen.Activate()
        Me.Dispose()
    End Sub

    Private Sub ub4_Click(sender As System.Object, e As System.EventArgs) Handles ub4.Click
        ' Uses the same year test as ub1, but calls the other pair of print routines.
        If AnoInUse >= 2026 Then Call PrintForms.Print941PRXitr26() Else If AnoInUse >= 2024 Then Call PrintForms.Print941PRXitr24()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Sends focus to the first amount editor so that entry can begin there.
        un01.Focus()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        tbDet01.Focus()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Sends focus to the date box whose text saveAmounts stores in pFecDes.
        mFecError.Focus()
    End Sub
End Class
