Imports MySqlConnector
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports System.IO

''' <summary>
''' Works out, per employee code and up to a cut-off date, how many vacation and sick-leave hours
''' were earned, used and remain. CalculoVacEnf loads the standard formulas with
''' CargarDefaultVacEnf, lays the company's table from SysData over them, reads each employee's
''' record to get an opening balance and formulas, then
''' walks that employee's payroll totals month by month in date order. For each month,
''' DecifrarVacyEnf turns the formula matching the employee's seniority into numbers, which decide
''' the hours earned, the cap and the hours used. Running balances live in dictionaries keyed by
''' code, and the result objects get their final balances only after all months are processed.
''' </summary>
Module Vac_Enf_Bono_Mat

#Region "Estructuras de Datos"

    ''' <summary>
    ''' Datos decodificados de una fórmula de Vacaciones o Enfermedad.
    ''' </summary>
    Public Structure VacEnfData
        ''' <summary>
        ''' Each field holds the raw text captured from one tag of a formula; callers convert it
        ''' with Val, so a missing tag ("") counts as 0.
        ''' </summary>
        Public Dias As String
        Public TrabMin As String
        ''' <summary>
        ''' A value of 0 in TrabMax, EmpMax or AcumMax is read by CalculoVacEnf as "no upper limit".
        ''' </summary>
        Public TrabMax As String
        Public EmpMin As String
        Public EmpMax As String
        Public AcumMax As String
    End Structure

    ''' <summary>
    ''' Resultado por empleado del cálculo de Vacaciones y Enfermedad.
    ''' </summary>
    Public Class ResultadoVacEnf
        Property Codigo As String
        Property Nombre As String
        Property Inicial As String
        Property ApellidoPat As String
        Property ApellidoMat As String
        Property Puesto As String
        Property FechaIngreso As String
        Property Departamento As String
        Property Proyecto As String
        Property Categoria As String
        ''' <summary>
        ''' Vac1 to Vac4 and Enf1 to Enf4 hold formula strings, trimmed, with the company's table
        ''' text, else the standard-table text, put in place of blank slots.
        ''' </summary>
        Property Vac1 As String
        Property Vac2 As String
        Property Vac3 As String
        Property Vac4 As String
        Property Enf1 As String
        Property Enf2 As String
        Property Enf3 As String
        Property Enf4 As String
        ''' <summary>
        ''' Both balance sets start from the record's opening hours and are then updated month by
        ''' month in CalculoVacEnf.
        ''' </summary>
        Property FechaCorte As Date
        Property HorasVacAcumuladas As Decimal
        Property HorasVacTomadas As Decimal
        ''' <summary>
        ''' Balances are never negative, because each month's balance is floored at zero after hours
        ''' used are subtracted.
        ''' </summary>
        Property HorasVacDisponibles As Decimal
        Property HorasEnfAcumuladas As Decimal
        Property HorasEnfTomadas As Decimal
        Property HorasEnfDisponibles As Decimal
    End Class

#End Region

#Region "Cálculo Principal de Vacaciones y Enfermedad"

    ''' <summary>
    ''' Calcula el acumulado de Vacaciones y Enfermedad hasta la fecha de corte
    ''' para los códigos indicados.
    ''' </summary>
    Public Function CalculoVacEnf(ConnString As String,
                                   FechaCorte As Date,
                                   Codigos As IEnumerable(Of String)) As List(Of ResultadoVacEnf)
        ' The list is filled only by the final loop, so any early return or exception yields an
        ' empty list.
        Dim resultados As New List(Of ResultadoVacEnf)

        If Codigos Is Nothing Then Return resultados

        ' Blank codes and exact duplicates are removed here, so each requested code gets one query
        ' parameter; the comparison is case-sensitive.
        Dim listaCodigos As New List(Of String)
        For Each c In Codigos
            If Not String.IsNullOrWhiteSpace(c) AndAlso Not listaCodigos.Contains(c) Then
                listaCodigos.Add(c)
            End If
        Next

        If listaCodigos.Count = 0 Then Return resultados

        ' These dictionaries share the employee code as key, compared without regard to case, and
        ' carry per-employee state from the first query into the monthly loop.
        Dim dicResultados As New Dictionary(Of String, ResultadoVacEnf)(StringComparer.OrdinalIgnoreCase)
        Dim dicFechaIngreso As New Dictionary(Of String, Date)(StringComparer.OrdinalIgnoreCase)
        Dim dicFechaInicioVac As New Dictionary(Of String, Date)(StringComparer.OrdinalIgnoreCase)
        Dim dicFechaInicioEnf As New Dictionary(Of String, Date)(StringComparer.OrdinalIgnoreCase)
        Dim dicVacDisponibles As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
        Dim dicEnfDisponibles As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)

        Try
            ' Loaded before any database work, so a missing or incomplete defaults file throws and
            ' lands in the Catch before a connection is opened.
            Dim dicDefaults As Dictionary(Of String, String) = CargarDefaultVacEnf()

            Using cn As New MySqlConnection(ConnString)
                cn.Open()

                ' The company's table (Editar Tabla de Vacaciones, SysData) is the default for
                ' employees without formulas of their own: each slot it fills replaces that slot of
                ' the standard table.
                Using cmdSys As New MySqlCommand("SELECT SysVac1 AS VAC1,SysVac2 AS VAC2,SysVac3 AS VAC3,SysVac4 AS VAC4,SysEnf1 AS ENF1,SysEnf2 AS ENF2,SysEnf3 AS ENF3,SysEnf4 AS ENF4 FROM SysData LIMIT 1", cn)
                    Using rs As MySqlDataReader = cmdSys.ExecuteReader()
                        If rs.Read() Then
                            For i As Integer = 0 To rs.FieldCount - 1
                                If Convert.ToString(rs(i)).Trim() <> "" Then dicDefaults(rs.GetName(i)) = Convert.ToString(rs(i)).Trim()
                            Next
                        End If
                    End Using
                End Using

                Using cmd As MySqlCommand = cn.CreateCommand()
                    ' One named parameter per code builds the IN list, so codes are never pasted
                    ' into the SQL text.
                    Dim ParamNames As New List(Of String)
                    For i As Integer = 0 To listaCodigos.Count - 1
                        Dim p As String = "@Codigo" & i
                        ParamNames.Add(p)
                        cmd.Parameters.AddWithValue(p, listaCodigos(i))
                    Next

                    cmd.CommandText =
                        "SELECT Codigo,Nombre,Inicial,ApellidoPat,ApellidoMat,Puesto,FechaIng," &
                        "Departamento,Proyecto,Categoria,VacCalFecha,HorasVac,EnfCalFecha,HorasEnf," &
                        "Vac1,Vac2,Vac3,Vac4,Enf1,Enf2,Enf3,Enf4 " &
                        "FROM Empleados WHERE Codigo IN (" & String.Join(",", ParamNames) & ") ORDER BY Codigo"

                    Using rd As MySqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            Dim Cod As String = Convert.ToString(rd("Codigo")).Trim()

                            Dim fIngEmp As Date
                            ' Employees whose hire date is not an exact yyyyMMdd string are
                            ' skipped entirely and never appear in the results.
                            If Not Date.TryParseExact(Convert.ToString(rd("FechaIng")).Trim(), "yyyyMMdd",
                                                      CultureInfo.InvariantCulture, DateTimeStyles.None, fIngEmp) Then
                                Continue While
                            End If

                            Dim Res As New ResultadoVacEnf()
                            Res.Codigo = Cod
                            Res.Nombre = Convert.ToString(rd("Nombre"))
                            Res.Inicial = Convert.ToString(rd("Inicial"))
                            Res.ApellidoPat = Convert.ToString(rd("ApellidoPat"))
                            Res.ApellidoMat = Convert.ToString(rd("ApellidoMat"))
                            Res.Puesto = Convert.ToString(rd("Puesto"))
                            Res.FechaIngreso = Convert.ToString(rd("FechaIng"))
                            Res.Departamento = Convert.ToString(rd("Departamento"))
                            Res.Proyecto = Convert.ToString(rd("Proyecto"))
                            Res.Categoria = Convert.ToString(rd("Categoria"))

                            Res.Vac1 = Convert.ToString(rd("Vac1")).Trim()
                            Res.Vac2 = Convert.ToString(rd("Vac2")).Trim()
                            Res.Vac3 = Convert.ToString(rd("Vac3")).Trim()
                            Res.Vac4 = Convert.ToString(rd("Vac4")).Trim()
                            Res.Enf1 = Convert.ToString(rd("Enf1")).Trim()
                            Res.Enf2 = Convert.ToString(rd("Enf2")).Trim()
                            Res.Enf3 = Convert.ToString(rd("Enf3")).Trim()
                            Res.Enf4 = Convert.ToString(rd("Enf4")).Trim()

                            ' The indexer cannot miss here, because CargarDefaultVacEnf throws
                            ' unless VAC1 to VAC4 and ENF1 are present.
                            If Res.Vac1 = "" Then Res.Vac1 = dicDefaults("VAC1")
                            If Res.Vac2 = "" Then Res.Vac2 = dicDefaults("VAC2")
                            If Res.Vac3 = "" Then Res.Vac3 = dicDefaults("VAC3")
                            If Res.Vac4 = "" Then Res.Vac4 = dicDefaults("VAC4")
                            ' Only Enf1 has a standard fallback; blank Enf2 to Enf4 take the
                            ' company's table, else stay blank and are skipped when a sick-leave
                            ' formula is picked.
                            If Res.Enf1 = "" Then Res.Enf1 = dicDefaults("ENF1")
                            If Res.Enf2 = "" AndAlso dicDefaults.ContainsKey("ENF2") Then Res.Enf2 = dicDefaults("ENF2")
                            If Res.Enf3 = "" AndAlso dicDefaults.ContainsKey("ENF3") Then Res.Enf3 = dicDefaults("ENF3")
                            If Res.Enf4 = "" AndAlso dicDefaults.ContainsKey("ENF4") Then Res.Enf4 = dicDefaults("ENF4")

                            Res.FechaCorte = FechaCorte

                            ' Counting starts at the hire date unless a separate valid calculation
                            ' date is on the record.
                            Dim fIniVac As Date = fIngEmp
                            Dim fIniEnf As Date = fIngEmp
                            Dim tieneFechaVac As Boolean = False
                            Dim tieneFechaEnf As Boolean = False

                            If Not IsDBNull(rd("VacCalFecha")) Then
                                tieneFechaVac = Date.TryParseExact(
                                    Convert.ToString(rd("VacCalFecha")).Trim(), "yyyyMMdd",
                                    CultureInfo.InvariantCulture, DateTimeStyles.None, fIniVac)
                            End If
                            If Not IsDBNull(rd("EnfCalFecha")) Then
                                tieneFechaEnf = Date.TryParseExact(
                                    Convert.ToString(rd("EnfCalFecha")).Trim(), "yyyyMMdd",
                                    CultureInfo.InvariantCulture, DateTimeStyles.None, fIniEnf)
                            End If

                            ' A calculation date earlier than hiring is moved up to the hire date,
                            ' so no month before hiring is ever counted.
                            If Not tieneFechaVac OrElse fIniVac < fIngEmp Then fIniVac = fIngEmp
                            If Not tieneFechaEnf OrElse fIniEnf < fIngEmp Then fIniEnf = fIngEmp

                            Dim HorasIniVac As Decimal = 0D
                            Dim HorasIniEnf As Decimal = 0D

                            ' Opening hours are used only when the matching calculation date
                            ' parsed; without one, the balance starts at 0 from the hire date.
                            If tieneFechaVac AndAlso Not IsDBNull(rd("HorasVac")) Then
                                HorasIniVac = CDec(Val(Convert.ToString(rd("HorasVac"))))
                            End If
                            If tieneFechaEnf AndAlso Not IsDBNull(rd("HorasEnf")) Then
                                HorasIniEnf = CDec(Val(Convert.ToString(rd("HorasEnf"))))
                            End If

                            ' Opening hours count as already accumulated, so HorasVacAcumuladas
                            ' includes the carried balance plus what is earned later.
                            Res.HorasVacAcumuladas = HorasIniVac
                            Res.HorasEnfAcumuladas = HorasIniEnf
                            Res.HorasVacDisponibles = HorasIniVac
                            Res.HorasEnfDisponibles = HorasIniEnf

                            ' Add throws if the reader returns the same code twice in a form that
                            ' matches without regard to case; that error ends up in the Catch.
                            dicResultados.Add(Cod, Res)
                            dicFechaIngreso.Add(Cod, fIngEmp)
                            dicFechaInicioVac.Add(Cod, fIniVac)
                            dicFechaInicioEnf.Add(Cod, fIniEnf)
                            dicVacDisponibles.Add(Cod, HorasIniVac)
                            dicEnfDisponibles.Add(Cod, HorasIniEnf)
                        End While
                    End Using
                End Using

                ' Returning from inside the Using blocks still closes the reader and the
                ' connection.
                If dicResultados.Count = 0 Then Return resultados

                Using cmdNom As MySqlCommand = cn.CreateCommand()
                    Dim ParamNamesNom As New List(Of String)
                    ' The payroll query reuses the full requested list, so rows for skipped
                    ' employees come back and are dropped by the lookup below.
                    For i As Integer = 0 To listaCodigos.Count - 1
                        Dim p As String = "@NomCodigo" & i
                        ParamNamesNom.Add(p)
                        cmdNom.Parameters.AddWithValue(p, listaCodigos(i))
                    Next
                    ' The cut-off is passed as yyyyMMdd text, so FechaNM<=@FechaCorte compares
                    ' strings; for fixed-width yyyyMMdd values, text order matches date order.
                    cmdNom.Parameters.AddWithValue("@FechaCorte", FechaCorte.ToString("yyyyMMdd"))

                    ' Payroll rows are summed per employee and calendar month (first six
                    ' characters of FechaNM). HorasSueldo converts pay to hours only for rows with
                    ' zero worked hours and a positive TipoHra1, dividing the summed salaries by
                    ' it. ORDER BY keeps each employee's months in order, which the running
                    ' balances need.
                    cmdNom.CommandText =
                        "SELECT CodigoNM,LEFT(FechaNM,6) AS AnoMes," &
                        "SUM(COALESCE(HrsSencillas0,0)+COALESCE(HrsSencillas1,0)" &
                        "+COALESCE(HrsDobles0,0)+COALESCE(HrsDobles1,0)" &
                        "+COALESCE(HrsTMedio0,0)+COALESCE(HrsTMedio1,0)) AS HorasTrabajadas," &
                        "SUM(COALESCE(HrsVac,0)) AS HorasVacTomadas," &
                        "SUM(COALESCE(HrsEnf,0)) AS HorasEnfTomadas," &
                        "SUM(CASE WHEN COALESCE(HrsSencillas0,0)+COALESCE(HrsSencillas1,0)" &
                        "+COALESCE(HrsDobles0,0)+COALESCE(HrsDobles1,0)" &
                        "+COALESCE(HrsTMedio0,0)+COALESCE(HrsTMedio1,0)=0" &
                        " AND COALESCE(TipoHra1,0)>0" &
                        " THEN (COALESCE(SueldosSem,0)+COALESCE(SueldoBSem,0)+COALESCE(SueldoQui,0)+COALESCE(SueldoMen,0))/TipoHra1" &
                        " ELSE 0 END) AS HorasSueldo " &
                        "FROM Nominas " &
                        "WHERE CodigoNM IN (" & String.Join(",", ParamNamesNom) & ") AND FechaNM<=@FechaCorte " &
                        "GROUP BY CodigoNM,LEFT(FechaNM,6) ORDER BY CodigoNM,AnoMes"

                    Using rd As MySqlDataReader = cmdNom.ExecuteReader()
                        While rd.Read()
                            Dim Cod As String = Convert.ToString(rd("CodigoNM")).Trim()

                            If Not dicResultados.ContainsKey(Cod) Then Continue While
                            If IsDBNull(rd("AnoMes")) Then Continue While

                            Dim AnoMes As String = Convert.ToString(rd("AnoMes"))
                            ' The month key must be exactly yyyyMM; anything else, or a value that
                            ' is not a real month, skips the row.
                            If AnoMes.Length <> 6 Then Continue While

                            Dim dtAnoMes As Date
                            If Not Date.TryParseExact(AnoMes & "01", "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, dtAnoMes) Then Continue While

                            Dim Res As ResultadoVacEnf = dicResultados(Cod)
                            Dim fIngEmp As Date = dicFechaIngreso(Cod)
                            ' Months before the hire month are ignored, even if payroll rows exist
                            ' for them.
                            If dtAnoMes < New Date(fIngEmp.Year, fIngEmp.Month, 1) Then Continue While

                            Dim HorasTrabajadas As Decimal = If(IsDBNull(rd("HorasTrabajadas")), 0D, Convert.ToDecimal(rd("HorasTrabajadas")))
                            Dim HorasSueldo As Decimal = If(IsDBNull(rd("HorasSueldo")), 0D, Convert.ToDecimal(rd("HorasSueldo")))
                            Dim HorasVac As Decimal = If(IsDBNull(rd("HorasVacTomadas")), 0D, Convert.ToDecimal(rd("HorasVacTomadas")))
                            Dim HorasEnf As Decimal = If(IsDBNull(rd("HorasEnfTomadas")), 0D, Convert.ToDecimal(rd("HorasEnfTomadas")))

                            ' Seniority in months is counted from the first day of the hire month;
                            ' hired in March and paid in April of the next year gives 13.
                            Dim NomMes As Integer = DateDiff(DateInterval.Month, New Date(fIngEmp.Year, fIngEmp.Month, 1), dtAnoMes)

                            ' VACACIONES
                            If dtAnoMes >= New Date(dicFechaInicioVac(Cod).Year, dicFechaInicioVac(Cod).Month, 1) Then

                                Dim FormulaVac As String = ""
                                ' The first non-blank formula whose em..en range contains NomMes
                                ' wins; with em0 en12 in Vac1 and em13 en0 in Vac2, month 13 falls
                                ' to Vac2 because en 0 means open-ended.
                                Dim vacLista As String() = {Res.Vac1, Res.Vac2, Res.Vac3, Res.Vac4}

                                For Each fv As String In vacLista
                                    If String.IsNullOrWhiteSpace(fv) Then Continue For
                                    Dim d = DecifrarVacyEnf(fv)
                                    Dim min = CInt(Val(d.EmpMin))
                                    Dim max = CInt(Val(d.EmpMax))
                                    If NomMes >= min AndAlso (max = 0 OrElse NomMes <= max) Then
                                        FormulaVac = fv
                                        Exit For
                                    End If
                                Next

                                ' With no matching formula nothing is earned this month, but the
                                ' hours used below are still counted and subtracted.
                                If Not String.IsNullOrWhiteSpace(FormulaVac) Then
                                    Dim Dias As Decimal = CDec(Val((DecifrarVacyEnf(FormulaVac)).Dias))
                                    Dim TrabMin As Decimal = CDec(Val((DecifrarVacyEnf(FormulaVac)).TrabMin))
                                    Dim TrabMax As Decimal = CDec(Val((DecifrarVacyEnf(FormulaVac)).TrabMax))
                                    Dim AcumMax As Decimal = CDec(Val((DecifrarVacyEnf(FormulaVac)).AcumMax))
                                    ' Hours used for vacation count toward the monthly threshold,
                                    ' together with worked and salary-derived hours.
                                    Dim HorasTotal As Decimal = HorasTrabajadas + HorasSueldo + HorasVac

                                    ' A missing tm reads as 0, so any month with non-negative
                                    ' hours qualifies unless tn sets a ceiling that is exceeded.
                                    Dim CalcVac As Boolean = (HorasTotal >= TrabMin)
                                    If TrabMax > 0 AndAlso HorasTotal > TrabMax Then CalcVac = False

                                    If CalcVac AndAlso Dias > 0 Then
                                        ' Each formula day is converted to 8 hours; d1.25 earns 10
                                        ' hours.
                                        Dim HorasGanadas As Decimal = Dias * 8
                                        Dim HorasAntes As Decimal = dicVacDisponibles(Cod)
                                        dicVacDisponibles(Cod) += HorasGanadas

                                        ' With a75 capped at a80: balance 75 plus 10 earned is 85,
                                        ' cut to 80, so Delta is 5 and only 5 hours are added to
                                        ' HorasVacAcumuladas.
                                        If AcumMax > 0 AndAlso dicVacDisponibles(Cod) > AcumMax Then
                                            dicVacDisponibles(Cod) = AcumMax
                                        End If

                                        ' Delta is only what actually entered the balance after
                                        ' the cap, so the accumulated total never counts hours
                                        ' lost to the cap.
                                        Dim Delta As Decimal = dicVacDisponibles(Cod) - HorasAntes
                                        If Delta > 0 Then Res.HorasVacAcumuladas += Delta
                                    Else
                                        ' A month that earns nothing still applies the cap, so an
                                        ' opening balance above a80 is trimmed to 80 the first
                                        ' time a formula matches.
                                        If AcumMax > 0 AndAlso dicVacDisponibles(Cod) > AcumMax Then
                                            dicVacDisponibles(Cod) = AcumMax
                                        End If
                                    End If
                                End If

                                ' The full hours used are recorded even when the balance then
                                ' floors at zero, so accumulated minus used need not equal
                                ' available.
                                Res.HorasVacTomadas += HorasVac
                                dicVacDisponibles(Cod) -= HorasVac
                                ' Continuing the example: 80 available minus 8 hours used leaves
                                ' 72 carried into the next month.
                                If dicVacDisponibles(Cod) < 0 Then dicVacDisponibles(Cod) = 0D
                            End If

                            ' ENFERMEDAD
                            If dtAnoMes >= New Date(dicFechaInicioEnf(Cod).Year, dicFechaInicioEnf(Cod).Month, 1) Then

                                Dim FormulaEnf As String = ""
                                ' Sick leave uses the same selection and capping rules as
                                ' vacation, with its own start month and balance.
                                Dim enfLista As String() = {Res.Enf1, Res.Enf2, Res.Enf3, Res.Enf4}

                                For Each fe As String In enfLista
                                    If String.IsNullOrWhiteSpace(fe) Then Continue For
                                    Dim d = DecifrarVacyEnf(fe)
                                    Dim min = CInt(Val(d.EmpMin))
                                    Dim max = CInt(Val(d.EmpMax))
                                    If NomMes >= min AndAlso (max = 0 OrElse NomMes <= max) Then
                                        FormulaEnf = fe
                                        Exit For
                                    End If
                                Next

                                If Not String.IsNullOrWhiteSpace(FormulaEnf) Then
                                    Dim Dias As Decimal = CDec(Val((DecifrarVacyEnf(FormulaEnf)).Dias))
                                    Dim TrabMin As Decimal = CDec(Val((DecifrarVacyEnf(FormulaEnf)).TrabMin))
                                    Dim TrabMax As Decimal = CDec(Val((DecifrarVacyEnf(FormulaEnf)).TrabMax))
                                    Dim AcumMax As Decimal = CDec(Val((DecifrarVacyEnf(FormulaEnf)).AcumMax))
                                    ' The sick-leave threshold counts worked, salary-derived,
                                    ' vacation and sick-leave hours, so more hours count here than
                                    ' for vacation.
                                    Dim HorasTotal As Decimal = HorasTrabajadas + HorasSueldo + HorasVac + HorasEnf

                                    Dim CalcEnf As Boolean = (HorasTotal >= TrabMin)
                                    If TrabMax > 0 AndAlso HorasTotal > TrabMax Then CalcEnf = False

                                    If CalcEnf AndAlso Dias > 0 Then
                                        Dim HorasGanadas As Decimal = Dias * 8
                                        Dim HorasAntes As Decimal = dicEnfDisponibles(Cod)
                                        dicEnfDisponibles(Cod) += HorasGanadas

                                        If AcumMax > 0 AndAlso dicEnfDisponibles(Cod) > AcumMax Then
                                            dicEnfDisponibles(Cod) = AcumMax
                                        End If

                                        Dim Delta As Decimal = dicEnfDisponibles(Cod) - HorasAntes
                                        If Delta > 0 Then Res.HorasEnfAcumuladas += Delta
                                    Else
                                        If AcumMax > 0 AndAlso dicEnfDisponibles(Cod) > AcumMax Then
                                            dicEnfDisponibles(Cod) = AcumMax
                                        End If
                                    End If
                                End If

                                ' As with vacation, hours used are recorded in full while the
                                ' balance is floored at zero.
                                Res.HorasEnfTomadas += HorasEnf
                                dicEnfDisponibles(Cod) -= HorasEnf
                                If dicEnfDisponibles(Cod) < 0 Then dicEnfDisponibles(Cod) = 0D
                            End If

                        End While
                    End Using
                End Using
            End Using

            ' Results follow the order of the requested codes, not the SQL ORDER BY; codes with no
            ' usable employee record are left out.
            For Each Cod As String In listaCodigos
                If dicResultados.ContainsKey(Cod) Then
                    Dim Res As ResultadoVacEnf = dicResultados(Cod)
                    Res.HorasVacDisponibles = dicVacDisponibles(Cod)
                    Res.HorasEnfDisponibles = dicEnfDisponibles(Cod)
                    resultados.Add(Res)
                End If
            Next

        Catch ex As Exception
            ' Any failure, including the defaults file errors, is passed to RenvoDor.Show with
            ' this method's name added; no partial results reach the caller.
            RenvoDor.Show(ex.Message & vbCrLf & "CalculoVacEnf", MsgBoxStyle.OkOnly, "Atención")
        End Try

        Return resultados
    End Function

#End Region

#Region "Decodificar Formula Vac / Enf"


    ''' <summary>
    ''' Descompone una fórmula de Vacaciones o Enfermedad codificada en sus parámetros:
    ''' d=Días | tm=TrabajadoMinimo | tn=TrabajadoMaximo | em=EmpleadoMinimo | en=EmpleadoMaximo | a=AcumulacionMaxima (Horas)
    ''' Ejemplo de entrada: "<d122.4><tm56.5><tn100.4><em0><en0><em0><en0><a0><vr0>"
    ''' </summary>
    Public Function DecifrarVacyEnf(ByVal Formula As String) As VacEnfData
        ' Each tag is looked up on its own, so tag order in the formula does not matter and a
        ' missing tag leaves its field as "".
        Dim Res As New VacEnfData()
        Res.Dias = GetFormulaValue(Formula, "d")
        Res.TrabMin = GetFormulaValue(Formula, "tm")
        Res.TrabMax = GetFormulaValue(Formula, "tn")
        Res.EmpMin = GetFormulaValue(Formula, "em")
        Res.EmpMax = GetFormulaValue(Formula, "en")
        Res.AcumMax = GetFormulaValue(Formula, "a")
        Return Res
    End Function

    Private Function GetFormulaValue(ByVal Formula As String, ByVal Tag As String) As String
        ' The capture takes everything after the tag letters up to the next '>', so "<d1.25>"
        ' gives "1.25" for tag d.
        Dim pattern = "<" & Regex.Escape(Tag) & "([^>]*)>"
        Dim m = Regex.Match(Formula, pattern, RegexOptions.IgnoreCase)
        ' Only the first match counts (found without regard to case); later repeats of the same
        ' tag are ignored, and a missing tag returns "".
        If Not m.Success Then Return ""
        Return m.Groups(1).Value
    End Function

#End Region

#Region "Cargar Formulas Estándar de Vacaciones y Enfermedad"

    ''' <summary>
    ''' Lee el archivo AimEstandarVacEnf.nbo y devuelve un Diccionario
    ''' con las claves de tabla estándar: VAC1, VAC2, VAC3, VAC4, ENF1.
    ''' </summary>
    Private Function CargarDefaultVacEnf() As Dictionary(Of String, String)
        ' Keys compare without regard to case, so "vac1" in the file satisfies the VAC1 check.
        Dim Dic As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ' The file location is fixed; if the file is missing, an exception stops the whole
        ' calculation.
        Dim Archivo As String = My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\AimEstandarVacEnf.nbo")
        If Not File.Exists(Archivo) Then
            Throw New Exception("No se encontró el archivo estándar de Vacaciones y Enfermedad:" & vbCrLf & Archivo)
        End If

        Dim Lineas() As String = File.ReadAllLines(Archivo)
        For i As Integer = 0 To Lineas.Length - 1
            Dim Linea As String = Lineas(i)
            Dim Clean As String = Linea.Trim()
            ' Blank lines and lines starting with # are treated as comments.
            If Clean = "" OrElse Clean.StartsWith("#") Then Continue For
            Dim idx As Integer = Clean.IndexOf("="c)
            ' Lines with no '=' or with nothing before it are ignored.
            If idx <= 0 Then Continue For
            Dim Clave As String = Clean.Substring(0, idx).Trim()
            Dim Valor As String = Clean.Substring(idx + 1).Trim()
            ' Only values that start with '<' are kept as formulas; a repeated key keeps the last
            ' such line in the file.
            If Valor.StartsWith("<") Then
                Dic(Clave) = Valor
            End If
        Next

        ' All five keys must be present, because CalculoVacEnf reads them with the dictionary
        ' indexer.
        Dim fKeys As String() = {"VAC1", "VAC2", "VAC3", "VAC4", "ENF1"}
        For Each Tag As String In fKeys
            If Not Dic.ContainsKey(Tag) Then
                Throw New Exception("Falta " & Tag & " en la tabla estándar de Vacaciones y Enfermedad.")
            End If
        Next

        Return Dic
    End Function

#End Region

End Module
