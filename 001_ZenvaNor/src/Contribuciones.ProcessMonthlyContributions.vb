Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form


    'RUTINA USADA PARA PROCESAR LAS CONTRIBUCIONES POR MES POR EMPLEADO.
    Private Sub ProcesarContMensuales()
        UseWaitCursor = True

        '******************************************
        'SECCION PARA DEFINIR EL MES Y EL ANO DE LOS REPORTES
        '******************************************
        Variables.valor1 = CStr(MC)
        ' valor1 becomes the start month and year as MMYYYY text. For example, MC = 3 with
        ' AnoInUse "2023" gives "032023". The zero padding keeps the month two characters wide,
        ' which the Mid calls that build valor8 rely on.
        If MC < 10 Then
            Variables.valor1 = "0" & Variables.valor1 & Variables.AnoInUse
        Else
            Variables.valor1 = Variables.valor1 & Variables.AnoInUse
        End If

        Variables.valor2 = CStr(MT)
        If MT < 10 Then
            Variables.valor2 = "0" & Variables.valor2
        End If
        ' An end month earlier than the start month means the range wraps into the next year, so
        ' one is added to the year. For example, MC = 7 and MT = 6 with 2023 give valor2 =
        ' "062024".
        If MT < MC Then
            Variables.valor2 = Variables.valor2 & (Variables.AnoInUse + 1)
        Else
            Variables.valor2 = Variables.valor2 & Variables.AnoInUse
        End If

        ' valor5 holds the caption text "Cubre de <start month> <year> hasta <end month> <year>",
        ' with the end year bumped the same way as valor2.
        Variables.valor5 = "Cubre de " & AimFunctions.CambiarNumericoAMes(MC, False) & " " & Variables.AnoInUse
        If MT < MC Then
            Variables.valor6 = CStr(Variables.AnoInUse + 1)
        Else
            Variables.valor6 = Variables.AnoInUse
        End If
        ' valor6 briefly carries the end year and then the caption tail. The branches below
        ' overwrite it with the grouping value, so this reuse must stay ahead of them.
        Variables.valor6 = " hasta " & AimFunctions.CambiarNumericoAMes(MT, False) & " " & Variables.valor6
        Variables.valor5 = Variables.valor5 & Variables.valor6

        '******************************************
        'SECCION PARA DEFINIR SI SE VA A PROCESAR UN SOLO DEPARTAMENTO O SI SE VAN A PROCESAR TODOS
        '******************************************
        ug1.DataSource = ""
        ' The grid's source and layouts are cleared before refilling, so bands and columns from a
        ' previous report do not carry over.
        ug1.ResetLayouts()
        'Si el usuario va a procesar el reporte para toda la compania, el valor6 (el cual se usa para definir si se va a imprimir solo un
        'departamento/categoria, o todos) se inicializa con TOTAL.
        If rbD1.Checked = True Then
            ' For the whole company the ListBox2 selection is ignored. "TOTAL" is the value passed
            ' as @Valor, but the rbD1 count query has no @Valor filter.
            Variables.valor6 = "TOTAL"
            ProcesarCadaColumna()

        '******************************************
        'SECCION PARA DEFINIR SI SE VA A PROCESAR UN SOLO DEPARTAMENTO O SI SE VAN A PROCESAR TODOS
        '******************************************
        'Las siguientes 3 condiciones definen si el reporte va a ser solo de un Departamento, Proyecto o Categoria.
        ElseIf rbD2.Checked = True And ListBox2.SelectedItem <> "TODOS" Then
            ' A single department, project or category skips the distinct-value loop and reports
            ' just that value through ProcesarCadaColumna.
            Variables.valor6 = CStr(ListBox2.SelectedItem)
            ProcesarCadaColumna()

        ElseIf rbD3.Checked = True And ListBox2.SelectedItem <> "TODOS" Then
            Variables.valor6 = CStr(ListBox2.SelectedItem)
            ProcesarCadaColumna()

        ElseIf rbD4.Checked = True And ListBox2.SelectedItem <> "TODOS" Then
            Variables.valor6 = CStr(ListBox2.SelectedItem)
            ProcesarCadaColumna()

        Else
            Variables.valor6 = CStr(ListBox2.Items(ListBox2.SelectedIndex))
            ' Runs before ProcessByClasification, whose SumarTotales call adds each section into
            ' the accumulated totals.
            ClearTotVar()

            Variables.DepListForRep.Clear()
            ' Start and end are rebuilt as yyyyMMdd. "032023" gives "20230301", and "022024" gives
            ' "20240232". Day 32 sits past any real day, and the queries compare with a strict <,
            ' so every day of the end month falls inside the range whatever its length.
            Variables.valor8 = Mid(Variables.valor1, 3, 4) & Mid(Variables.valor1, 1, 2) & "01"
            Variables.valor9 = Mid(Variables.valor2, 3, 4) & Mid(Variables.valor2, 1, 2) & "32"

            'Primer paso en hacer el ciclo para todos los departamentos, proyectos o categorias.  
            'Se hace un ciclo por la tabla de nominas y se va almacenando uno por uno cada departamento, proyecto o categoria que aparece en el mismo,
            'siempre y cuando el mismo no se haya almacenado.  
            If rbD2.Checked = True Then
                ' DISTINCT with ORDER BY yields each grouping value once, in sorted order. That
                ' order is the order in which sections are processed and shown.
                Database.sql = "SELECT DISTINCT DepartamentoNM FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta ORDER BY DepartamentoNM"
            End If
            If rbD3.Checked = True Then
                Database.sql = "SELECT DISTINCT ProyectoNM FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta ORDER BY ProyectoNM"
            End If

            If rbD4.Checked = True Then
                Database.sql = "SELECT DISTINCT CategoriaNM FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta ORDER BY CategoriaNM"
            End If

            If rbD5.Checked = True Then
                Database.sql = "SELECT DISTINCT EntidadNM FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta ORDER BY EntidadNM"
            End If

            Variables.DepListForRep.Clear()
            ' Each query opens its own connection and disposes it on both the success and the
            ' failure path.
            Dim cnTemp As New MySqlConnection(Database.GetMariaDBConnString)
            Dim cmd As MySqlCommand = cnTemp.CreateCommand
            cmd.CommandText = Database.sql
            cmd.Parameters.AddWithValue("@FechaDesde", Variables.valor8)
            cmd.Parameters.AddWithValue("@FechaHasta", Variables.valor9)
            Try
                cnTemp.Open()
                rd = cmd.ExecuteReader
                ' Only the column matching the checked rbD button is read. A NULL value makes CStr
                ' throw, which lands in the Catch below.
                Do While rd.Read
                    If rbD2.Checked = True Then
                        Variables.DepListForRep.Add(CStr(rd("DepartamentoNM")))
                    End If

                    If rbD3.Checked = True Then
                        Variables.DepListForRep.Add(CStr(rd("ProyectoNM")))
                    End If

                    If rbD4.Checked = True Then
                        Variables.DepListForRep.Add(CStr(rd("CategoriaNM")))
                    End If

                    If rbD5.Checked = True Then
                        Variables.DepListForRep.Add(CStr(rd("EntidadNM")))
                    End If
                Loop
                rd.Close()
                cnTemp.Close()
                cnTemp.Dispose()
            Catch ex As Exception
                ' On failure the reader and connection are released, the message is shown, and
                ' answer = 255 marks the error for callers that check it.
                If Not rd Is Nothing AndAlso Not rd.IsClosed Then
                    rd.Close()
                End If
                If cnTemp.State = ConnectionState.Open Then
                    cnTemp.Close()
                End If
                cnTemp.Dispose()
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Variables.answer = 255
                UseWaitCursor = False
                Return
            End Try

            ' An empty list means no payroll rows fell inside the range. The user is told and the
            ' year combo is unlocked again.
            If Variables.DepListForRep.Count - 1 < 0 Then
                Variables.MsgId = "NoExisteData"
                ErrMsgDialog.ShowDialog()
                ComboBox1.Enabled = True
            Else
                ShowHeadingForTodos()
                ' Loop state for ProcessByClasification: ic is the first list index to process,
                ' Flg is cleared until eight sections have been shown, and td = -1 means no
                ' section with payments yet.
                ic = 0
                Flg = False
                td = -1


                ProcessByClasification()
            End If
        End If

        UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Reads the oldest and newest payroll dates. AnoInUse becomes the newest year, and ComboBox1
    ''' is filled with every year from newest down to oldest before the default is chosen.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim ci As Integer
        Dim cnTemp As MySqlConnection


        cnTemp = New MySqlConnection(Database.GetMariaDBConnString)
        Dim cmd As New MySqlCommand("SELECT Min(FechaNM) AS FechaMenor, Max(FechaNM) AS FechaMayor FROM Nominas", cnTemp)
        Try
            cnTemp.Open()
            rd = cmd.ExecuteReader
            If rd.Read Then
                ' A NULL maximum means the payroll table has no rows. The routine returns early,
                ' leaving the year list and AnoInUse unchanged.
                If IsDBNull(rd("FechaMayor")) = True Then
                    rd.Close()
                    cnTemp.Close()
                    cnTemp.Dispose()
                    Return
                Else
                    Variables.FechaMasReciente = rd("FechaMayor").ToString
                    ' The year is taken as the first four characters of the date's text form.
                    Variables.AnoInUse = Mid(Variables.FechaMasReciente, 1, 4)
                End If
                If IsDBNull(rd("FechaMenor")) = False Then
                    Variables.FechaMasVieja = rd("FechaMenor").ToString
                End If
            End If
            rd.Close()
            cnTemp.Close()
            cnTemp.Dispose()
        Catch ex As Exception
            If cnTemp.State = ConnectionState.Open Then
                cnTemp.Close()
            End If
            cnTemp.Dispose()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
            Return
        End Try

        ' valor1 and valor2 are reused here for the newest and oldest year. ProcesarContMensuales
        ' later overwrites both with MMYYYY values.
        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()

        ci = CInt(Variables.AnoInUse)
        ' The loop counts down from the in-use year to the oldest year, inclusive. For example,
        ' data from 2019 to 2023 adds 2023, 2022, 2021, 2020 and 2019 in that order, so index 0 is
        ' the newest.
        Do Until ci < CInt(Variables.valor2)
            ComboBox1.Items.Add(ci.ToString)
            ci = ci - 1
        Loop

        'SET DEFAULT
        If Variables.AnoDefault <> "" Then
            ' A previously saved default year wins and becomes the year in use. Without one, the
            ' newest year at index 0 is selected and stored as the default.
            ComboBox1.Text = Variables.AnoDefault
            Variables.AnoInUse = Variables.AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            Variables.AnoDefault = ComboBox1.Text
        End If

11:     PrintForms.FontDef = New Font(FilesDef.Compdata.CkFuentes, CSng(FilesDef.Compdata.CkPitchs))
    End Sub

    'RUTINA USADA PARA PROCESAR LA INFORMACION CUANDO SOLO SE VA A PROCESAR UNA COLUMNA
    Private Sub ProcesarCadaColumna()
        'ABRIR LA TABLA DE NOMINAS PARA DETERMINAR LOS ITEMS QUE SE VAN A PROCESAR
        Variables.valor8 = Mid(Variables.valor1, 3, 4) & Mid(Variables.valor1, 1, 2) & "01"

        'Si se va a cerrar en Enero...
        If rbT1.Checked = True Then
            ' rv is set to the last day of the closing month chosen by the checked rbT button.
            ' February always uses 29, and because this query compares with <=, the end date
            ' covers the whole month.
            Variables.rv = 31
        End If
        'Si se va a cerrar en Febrero...
        If rbT2.Checked = True Then
            Variables.rv = 29
        End If
        'Si se va a cerrar en Marzo...
        If rbT3.Checked = True Then
            Variables.rv = 31
        End If
        'Si se va a cerrar en Abril...
        If rbT4.Checked = True Then
            Variables.rv = 30
        End If
        'Si se va a cerrar en Mayo...
        If rbT5.Checked = True Then
            Variables.rv = 31
        End If
        'Si se va a cerrar en Junio...
        If rbT6.Checked = True Then
            Variables.rv = 30
        End If
        'Si se va a cerrar en Julio...
        If rbT7.Checked = True Then
            Variables.rv = 31
        End If
        'Si se va a cerrar en Agosto...
        If rbT8.Checked = True Then
            Variables.rv = 31
        End If
        'Si se va a cerrar en Septiembre...
        If rbT9.Checked = True Then
            Variables.rv = 30
        End If
        'Si se va a cerrar en Octubre...
        If rbT10.Checked = True Then
            Variables.rv = 31
        End If
        'Si se va a cerrar en Noviembre...
        If rbT11.Checked = True Then
            Variables.rv = 30
        End If
        'Si se va a cerrar en Diciembre...
        If rbT12.Checked = True Then
            Variables.rv = 31
        End If
        Variables.valor9 = Mid(Variables.valor2, 3, 4) & Mid(Variables.valor2, 1, 2) & Variables.rv


        '*****************************************************
        'SECCION PARA PROCESAR LOS TOTALES POR DEPARTAMENTO.
        '*****************************************************
        'Si se va a imprimir solo para un Departamento...
        Database.sql = "SELECT COUNT(*) AS Cnt FROM (SELECT DISTINCT CodigoNm FROM Nominas WHERE FechaNm>=@FechaDesde AND FechaNm<=@FechaHasta"
        Variables.FechaEnUso = Variables.valor8
        'Si van a ser todas las secciones...
        If rbD1.Checked = True Then
            ' rbD1 closes the subquery with no grouping filter. The other buttons add a column =
            ' @Valor condition before closing it.
            Database.sql = Database.sql & ") x"
        End If

        'Si el usuario va a procesar el reporte para un solo departamento, se genera una consulta que incluya el nombre del departamento.
        If rbD2.Checked = True Then
            Database.sql = Database.sql & " AND DepartamentoNM=@Valor) x"
        End If

        'Si el usuario va a procesar el reporte para un solo proyecto, se genera una consulta que incluya el nombre del departamento.
        If rbD3.Checked = True Then
            Database.sql = Database.sql & " AND ProyectoNM=@Valor) x"
        End If

        'Si el usuario va a procesar el reporte para una sola categoria, se genera una consulta que incluya el nombre del departamento.
        If rbD4.Checked = True Then
            Database.sql = Database.sql & " AND CategoriaNM=@Valor) x"
        End If

        If rbD5.Checked = True Then
            Database.sql = Database.sql & " AND EntidadNM=@Valor) x"
        End If

        Dim cnTemp As New MySqlConnection(Database.GetMariaDBConnString)
        Dim cmd As MySqlCommand = cnTemp.CreateCommand
        cmd.CommandText = Database.sql
        cmd.Parameters.AddWithValue("@FechaDesde", Variables.valor8)
        cmd.Parameters.AddWithValue("@FechaHasta", Variables.valor9)
        ' @Valor is always added, even when the rbD1 text has no matching placeholder.
        cmd.Parameters.AddWithValue("@Valor", Variables.valor6)
        Try
            cnTemp.Open()
            rd = cmd.ExecuteReader
            If rd.Read Then
                ' Temp receives the number of distinct CodigoNm values in the range for the chosen
                ' filter.
                Variables.Temp = CInt(rd("Cnt"))
            End If
            rd.Close()
            cnTemp.Close()
            cnTemp.Dispose()
        Catch ex As Exception
            If Not rd Is Nothing AndAlso Not rd.IsClosed Then
                rd.Close()
            End If
            If cnTemp.State = ConnectionState.Open Then
                cnTemp.Close()
            End If
            cnTemp.Dispose()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
            Return
        End Try

        ' Zero matching codes stops the routine before any heading or totals are produced.
        If Variables.Temp = 0 Then
            Variables.MsgId = "NoExisteData"
            ErrMsgDialog.ShowDialog()
            ComboBox1.Enabled = True
            Return
        End If

        ShowHeadingForTodos()

        If rbD1.Checked = True Then
            ' For the whole company, valor6 switches from "TOTAL" to "&TOTAL" only after the count
            ' query has run and before the totals are gathered.
            Variables.valor6 = "&TOTAL"
        End If

        ' SqlTotalesNominas receives the date bounds plus a flag that is true only for the
        ' whole-company report. GetTotalesFlat runs the resulting query, and answer = 255 signals
        ' that it failed.
        Database.sql = SqlTotalesNominas(Variables.valor8, Variables.valor9, rbD1.Checked)
        Database.GetTotalesFlat()
        If Variables.answer = 255 Then
            ' The error flag is reset so the next report starts clean, and the grid is hidden
            ' rather than left half-filled.
            Variables.answer = 0
            ug1.Visible = False
            Return
        End If

        ' Totals are calculated first, then shown, because ShowContMensUnoSolo displays what
        ' CalTotContriMensualesCM has produced.
        CalTotContriMensualesCM()
        ShowContMensUnoSolo()

        ug1.Focus()
    End Sub

    'RUTINA USADA PARA PROCESAR CADA SECCION AL MOMENTO DE CALCULAR LAS CONTRIBUCIONES MENSUALES DE TODOS LOS EMPLEADOS (TODOS LOS DEPARTMENTOS)
    'Primer paso en hacer el ciclo para todos los departamentos, proyectos o categorias.
    'Se hace un ciclo por la tabla de nominas y se va almacenando uno por uno cada departamento, proyecto o categoria que aparece en el mismo,
    'siempre y cuando el mismo no se haya almacenado.
    Private Sub ProcessByClasification()
        With ug1

            ' The loop starts from the current value of the field ic, which ProcesarContMensuales
            ' sets to 0. Exit For leaves ic at the index of the last section shown.
            For ic = ic To Variables.DepListForRep.Count - 1
                Variables.b = Variables.DepListForRep.Item(ic)
                ' b and valor6 both hold the current grouping value. valor6 is the value bound to
                ' @Valor.
                Variables.valor6 = Variables.DepListForRep.Item(ic)

                'Si el usuario va a procesar el reporte para un solo departamento, se genera una consulta que incluya el nombre del departamento
                Dim cnTemp As New MySqlConnection(Database.GetMariaDBConnString)
                Dim cmd As MySqlCommand = cnTemp.CreateCommand
                ' This count uses valor8 and valor9 as ProcesarContMensuales left them, meaning
                ' the day-01 start and the exclusive day-32 end.
                Database.sql = "SELECT COUNT(*) AS Cnt FROM (SELECT DISTINCT CodigoNM FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta"
                If rbD2.Checked = True Then
                    Database.sql = Database.sql & " AND DepartamentoNM =@Valor) x"
                End If

                'Si el usuario va a procesar el reporte para una sola categoria, se genera una consulta que incluya el nombre de la categoria.
                If rbD3.Checked = True Then
                    Database.sql = Database.sql & " AND ProyectoNM =@Valor) x"
                End If

                'Si el usuario va a procesar el reporte para una sola categoria, se genera una consulta que incluya el nombre de la categoria.
                If rbD4.Checked = True Then
                    Database.sql = Database.sql & " AND CategoriaNM =@Valor) x"
                End If
                If rbD5.Checked = True Then
                    Database.sql = Database.sql & " AND EntidadNM =@Valor) x"
                End If
                cmd.CommandText = Database.sql
                cmd.Parameters.AddWithValue("@FechaDesde", Variables.valor8)
                cmd.Parameters.AddWithValue("@FechaHasta", Variables.valor9)
                cmd.Parameters.AddWithValue("@Valor", Variables.valor6)
                Try
                    cnTemp.Open()
                    rd = cmd.ExecuteReader
                    If rd.Read Then
                        Variables.Temp = CInt(rd("Cnt"))
                    End If
                    rd.Close()
                    cnTemp.Close()
                    cnTemp.Dispose()
                Catch ex As Exception
                    If Not rd Is Nothing AndAlso Not rd.IsClosed Then
                        rd.Close()
                    End If
                    If cnTemp.State = ConnectionState.Open Then
                        cnTemp.Close()
                    End If
                    cnTemp.Dispose()
                    RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                    Variables.answer = 255
                    Return
                End Try

                ' valcal is reset for every section before its totals are gathered.
                Variables.valcal = 0

                ' The flag is False because each pass reports one grouping value, not the whole
                ' company.
                Database.sql = SqlTotalesNominas(Variables.valor8, Variables.valor9, False)
                Database.GetTotalesFlat()
                If Variables.answer = 255 Then
                    Variables.answer = 0
                    ug1.Visible = False
                    Return
                End If

                ' Only sections whose TPagos is above zero are counted, summed and shown. Others
                ' are skipped without moving ts or td.
                If Variables.TPagos > 0 Then
                    'Incremento el ts y td que me indica el numero de secciones procesadas en el ciclo
                    ts = ts + 1 'Indica el numero de secciones procesadas en el ciclo
                    td = td + 1 'Indica el numero de secciones procesadas en el ciclo

                    ' Order matters: the section's totals are calculated, added into the running
                    ' totals, and only then shown.
                    CalTotContriMensualesCM()

                    'Sumo los acumulados...
                    SumarTotales()

                    ShowContMensTodos()
                    ' Once ts reaches 8 shown sections, Flg is set and the loop stops early, so
                    ' HoldForNext runs below instead of the final totals.
                    If ts = 8 Then
                        Flg = True
                        Exit For
                    End If
                End If
            Next
        End With

        ' td still at -1 means no grouping value in the range had payments, so the grid is hidden
        ' and the user is told.
        If td = -1 Then
            ug1.Visible = False
            Variables.MsgId = "NoExisteDataG"
            ErrMsgDialog.ShowDialog()
        End If

        If Flg = True Then
            'Si es necesario enviar el potencial reporte a la espera
            HoldForNext()
            Return
        End If

        'Si se ha detectado que hay que procesar secciones aparte, proceso aqui cada una de ellas
        If td > 0 Then
            ' td counts from -1, so td > 0 means at least two sections were shown. Only then, and
            ' only when the loop was not paused, does ProcesarTotPorDepPryCat run.
            ProcesarTotPorDepPryCat()
        End If

    End Sub

End Class
