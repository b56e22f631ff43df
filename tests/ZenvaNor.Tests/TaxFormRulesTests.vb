Imports ZenvaNor

' The rules the quarterly returns rest on: which payrolls fall in a quarter and month, the monthly
' liabilities that must add up to the return's total (line 12), the deposit schedule the total decides
' (no schedule up to 2,500, monthly or semiweekly above; Schedule B by pay date), and the yearly rates
' and wage caps taken from the rates file by pay date.
Public Class TaxFormRulesTests

    Private Shared Function Open941() As Contribuciones941
        Variables.flg941 = 0
        Variables.AnoDefault = ""
        Dim F = OpenFromRibbon(Of Contribuciones941)("tool941PR")
        Assert.NotNull(F)
        Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0, 10), "the year list was not filled")
        Return F
    End Function

    ''' <summary>One month's liability as the return takes it: each pay date's tax rounded, at the form's rates.</summary>
    Private Shared Function MonthTax(F As Contribuciones941, desde As String, hasta As String) As Decimal
        Dim Total As Decimal = 0
        Using Cn As New MySqlConnector.MySqlConnection(Database.GetMariaDBConnString())
            Cn.Open()
            Using Cmd As New MySqlConnector.MySqlCommand("SELECT FechaNM, SUM(TotSujSS), SUM(TotalPagos) FROM Nominas WHERE FechaNM>=@d AND FechaNM<=@h GROUP BY FechaNM", Cn)
                Cmd.Parameters.AddWithValue("@d", desde)
                Cmd.Parameters.AddWithValue("@h", hasta)
                Using R = Cmd.ExecuteReader()
                    While R.Read()
                        Total += Math.Round(CDec(R.GetDouble(1)) * CDec(F.un21.Value) / 100D, 2) + Math.Round(CDec(R.GetDouble(2)) * CDec(F.un23.Value) / 100D, 2)
                    End While
                End Using
            End Using
        End Using
        Return Total
    End Function

    <Fact>
    Public Sub QuarterMonthsAndDepositScheduleFollowThePayrolls()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' First quarter: little tax (no deposit schedule); the last day of March belongs to it.
        AddPayroll("E1", "20260115", 1000D)
        AddPayroll("E2", "20260331", 1000D)
        ' Second quarter: over 2,500 of tax, one payroll a month and one on the last day of June.
        AddPayroll("E1", "20260401", 20000D)
        AddPayroll("E2", "20260515", 15000.33D)
        AddPayroll("E1", "20260630", 12000.17D)
        AddPayroll("E2", "20260701", 9999D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = Open941()
                F.rbT1.PerformClick()
                Assert.Equal(2000D, CDec(F.un18.Value))
                Assert.Equal({MonthTax(F, "20260101", "20260131"), 0D, MonthTax(F, "20260301", "20260331")}, {CDec(F.un32.Value), CDec(F.un33.Value), CDec(F.un34.Value)})
                Assert.True(CDec(F.un75.Value) <= 2500D)
                Assert.True(F.rbD3.Checked, "a quarter of 2,500 or less needs no deposit schedule")

                F.rbT2.PerformClick()
                Assert.Equal(47000.5D, CDec(F.un18.Value))
                Assert.Equal("2", F.tbNumEmp.Text)
                Dim Months = {CDec(F.un32.Value), CDec(F.un33.Value), CDec(F.un34.Value)}
                Dim Expected = {MonthTax(F, "20260401", "20260430"), MonthTax(F, "20260501", "20260531"), MonthTax(F, "20260601", "20260630")}
                ' The months may take up the cents by which the quarter's rounding differs (line 12).
                For M As Integer = 0 To 2
                    Assert.True(Math.Abs(Months(M) - Expected(M)) <= 0.05D, "month " & (M + 1) & ": " & Months(M) & " <> " & Expected(M))
                Next
                Assert.Equal(CDec(F.un79.Value), Months.Sum())
                Assert.Equal(CDec(F.un79.Value), CDec(F.un75.Value))
                Assert.True(CDec(F.un75.Value) > 2500D)
                Assert.True(F.rbD1.Checked, "above 2,500 a monthly depositor stays monthly")
                F.rbD3.PerformClick()
                Assert.True(F.rbD1.Checked, "above 2,500 the no-schedule choice is refused")
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ScheduleBPutsEachPayDatesTaxOnItsDay()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E1", "20260709", 20000D)
        AddPayroll("E2", "20260709", 6000.5D)
        AddPayroll("E1", "20260723", 15000D)
        AddPayroll("E2", "20260917", 12000D)

        Dim Seen As New List(Of String)
        Dim Saved As Integer = FilesDef.Compdata.ssMensOBiSemanal
        Using NoteMessages(Seen)
            Try
                Dim F = Open941()
                F.rbD2.PerformClick()
                F.rbT3.PerformClick()
                Assert.True(F.rbD2.Checked, "a semiweekly depositor stays semiweekly above 2,500")
                ' As the Schedule B of the e-file and the print take them: one box per pay day.
                F.GetTotalesPorDiaAnejoB()
                Assert.Equal(MonthTax(F, "20260709", "20260709"), CDec(F.un1M09.Value))
                Assert.Equal(MonthTax(F, "20260723", "20260723"), CDec(F.un1M23.Value))
                Assert.Equal(0D, CDec(F.un1M10.Value))
                Assert.Equal(MonthTax(F, "20260917", "20260917"), CDec(F.un3M17.Value))
                Assert.Equal(CDec(F.un32.Value), CDec(F.un1MTot.Value))
                Assert.Equal(CDec(F.un34.Value), CDec(F.un3MTot.Value))
                Assert.True(F.CuadrarAnejoBConLinea12())
                Assert.Empty(Seen)
            Finally
                FilesDef.Compdata.ssMensOBiSemanal = Saved
                FilesDef.CompdataXmlSaveNormal()
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RatesAndWageCapsAreTakenByPayDateFromTheRatesFile()
        NewTaxCompany()
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Variables.AppDir = ProgramDir()
            Variables.UCom = TaxDb
            Variables.RDone = False
            ' The first read merges the rates file's latest years into the company's PMDat.
            Variables.f = "20250630"
            NomProcess.ReadPorcientosSegunFecha()
            Assert.Equal(176100D, CDec(Variables.pMaxSSo))
            Assert.Equal(7000D, CDec(Variables.pMaxDes))
            Assert.Equal(9000D, CDec(Variables.pMaxInc))
            Variables.f = "20260101"
            NomProcess.ReadPorcientosSegunFecha()
            Assert.Equal(184500D, CDec(Variables.pMaxSSo))
            ' Employer and employee shares: the returns take Social Security at 12.4 % and Medicare at
            ' 2.9 % of wages (PMPssP, PMPMeP), the pay stub 6.2 % and 1.45 % (PMPssE, PMPMeE).
            Assert.Equal({0.124D, 0.029D, 0.062D, 0.0145D}, {CDec(Variables.pSSoPat), CDec(Variables.pMedPat), CDec(Variables.pSSoEmp), CDec(Variables.pMedEmp)})
            ' Reading again merges nothing twice.
            Dim Rows As Long = CLng(Scalar("SELECT COUNT(*) FROM `" & TaxDb & "`.PMDat"))
            NomProcess.UpdatePMDatFromLocalFile(False)
            Assert.Equal(Rows, CLng(Scalar("SELECT COUNT(*) FROM `" & TaxDb & "`.PMDat")))
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & TaxDb & "`.PMDat WHERE PMFecha LIKE '2026%'")))
        End Using
        Assert.Empty(Seen)
    End Sub

    ' The payroll adjustment (ub03) of a period from November to February runs into the next year:
    ' one column a month, then the whole period's total.
    <Fact>
    Public Sub PayrollAdjustmentOfAPeriodIntoTheNextYearShowsEachMonthAndTheTotal()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20251031", 9999D)
        AddPayroll("E1", "20251114", 1000D)
        AddPayroll("E1", "20251212", 1200D)
        AddPayroll("E1", "20260116", 1300D)
        AddPayroll("E1", "20260213", 1400D)
        AddPayroll("E1", "20260313", 9999D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = "2025"
                Dim F = OpenFromRibbon(Of Contribuciones)("toolContribucionesMensuales")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not Variables.FlagStart, 10), "the year list was not filled")
                Assert.Equal("2025", CStr(Variables.AnoInUse))
                F.rbC11.PerformClick()
                F.rbT2.PerformClick()
                F.ub03.PerformClick()
                Dim Pagos = Function(col As Integer) Convert.ToString(F.ug1.Rows(0).Cells(col).Value)
                Dim Shown = Function(v As Decimal) FormatNumber(v, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                Assert.Equal({Shown(1000D), Shown(1200D), Shown(1300D), Shown(1400D), Shown(4900D)}, {Pagos(1), Pagos(2), Pagos(3), Pagos(4), Pagos(5)})
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
