Imports ZenvaNor

' The annual 944-PR (small employers' 941 for the year): tool944PR opens Contribuciones944, which
' computes the latest payroll year when it is activated; ub1 prints it to AimPr\AimPR.pdf.
Public Class TaxForm944Tests

    <Fact>
    Public Sub AnnualReturnComputesTheYearsWagesAndTaxesAndPrintsThem()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' The 2026 Social Security wages come to 1,200 + 980.30 + 1,200 = 3,380.30. The 2025
        ' payroll lies outside the year and is left out.
        AddPayroll("E1", "20260130", 1200D)
        AddPayroll("E2", "20260515", 980.3D)
        AddPayroll("E1", "20261120", 1200D)
        AddPayroll("E2", "20251231", 4000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                ' An empty AnoDefault lets the form take its year from the payrolls; here 2026,
                ' the latest one.
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones944)("tool944PR")
                Assert.NotNull(F)
                ' The year is ready only when the list is filled and Timer1 has stopped.
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                Assert.Equal("2026", F.ComboBox1.Text)
                Dim Ss As Decimal = SumNominas("TotSujSS", "20260101", "20261231")
                Dim Med As Decimal = SumNominas("TotSujMR", "20260101", "20261231")
                Assert.Equal(3380.3D, Ss)
                Assert.Equal(Ss, CDec(F.un28.Value))
                Assert.Equal(Med, CDec(F.un31.Value))
                ' Worked: 3,380.30 × 0.124 = 419.1572, which rounds to 419.16.
                Assert.Equal(Math.Round(Ss * 0.124D, 2), CDec(F.un30.Value))
                Assert.Equal(Math.Round(Med * 0.029D, 2), CDec(F.un33.Value))
                ' The total is expected to be the Social Security tax plus the Medicare tax plus
                ' un57.
                Assert.Equal(CDec(F.un30.Value) + CDec(F.un33.Value) + CDec(F.un57.Value), CDec(F.un34.Value))

                ' The output is cleared before every print, so PrintedText reads only this print.
                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, Ss))
                Assert.True(Printed(Pdf, CDec(F.un34.Value)))
                Assert.Empty(Seen)

                ' In English (ck9), with operations ceased (ck0) on the date typed in mFechaOpe: printed MM/dd/yyyy.
                F.ck9.Checked = True
                F.ck0.Checked = True
                ' The date is typed as bare digits, 03052026. With ck9 and ck0 checked, it must
                ' print as 03/05/2026.
                F.mFechaOpe.Text = "03052026"
                ClearPrintOutput()
                F.ub1.PerformClick()
                Assert.Contains("03/05/2026", PrintedText())
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' "Traer Pagos" (ub3) brings in the year's 941/944 deposits of the deposit register (Forma 1), not the
    ' 943's (Forma 5) nor another year's.
    <Fact>
    Public Sub BringingInDepositsTakesOnlyThe941And944Ones()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260130", 10000D)
        ' Every deposit gets the same payment date. Only year, quarter, form number and amount
        ' vary between rows.
        Dim Deposit = Sub(ano As Integer, trimestre As Integer, forma As Integer, cantidad As Decimal) _
            Exec("INSERT INTO `" & TaxDb & "`.PagosPlanillas (Ano, Trim, Forma, FechaPago, Cantidad) VALUES (@a, @t, @f, '20260415', @c)",
                 "@a", ano, "@t", trimestre, "@f", forma, "@c", cantidad)
        Deposit(2026, 1, 1, 600D)
        Deposit(2026, 3, 1, 671D)
        Deposit(2026, 1, 5, 459D)
        ' Expected in: the two 2026 Forma 1 deposits, 600 + 671 = 1,271. Left out: the Forma 5
        ' deposit of 459 and the 2025 deposit of 9,999.
        Deposit(2025, 2, 1, 9999D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones944)("tool944PR")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                F.ub3.PerformClick()
                ' No deposit is expected in un03, so it must read 0 after ub3.
                Assert.Equal({600D, 671D, 0D}, {CDec(F.un01.Value), CDec(F.un02.Value), CDec(F.un03.Value)})
                Assert.Equal(1271D, CDec(F.un37.Value))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' The test submission (ub6, then "Solo XML" ck5 and Procesar ub7) of the employer whose return carries a
    ' withheld-tax line: that line is what the form's line 6 holds beyond Social Security and Medicare (here
    ' nothing), not a fixed amount.
    <Fact>
    Public Sub TestSubmissionWithheldTaxIsTheFormsOwn()
        NewTaxCompany()
        Exec("UPDATE `" & TaxDb & "`.SysData SET SysNomP='EXAMPLE TRADERS INC'")
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260130", 1200D)

        Dim Seen As New List(Of String)
        ' FlagM is saved here and put back in Finally, so what the submission steps leave in it
        ' does not reach later tests.
        Dim WasFlagM = Variables.FlagM
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones944)("tool944PR")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                Assert.Equal("2026", F.ComboBox1.Text)
                F.ub6.PerformClick()
                ' ck5 is checked before ub7, so Procesar runs with that choice.
                F.ck5.Checked = True
                F.ub7.PerformClick()
                Dim Xml As String = IO.File.ReadAllText(IO.Path.Combine(Variables.AppDir, "EIrsTransmit944", "submission.xml"))
                ' The withheld amount is what remains of un34 after taking away un30, un33 and
                ' un57. It is not a fixed figure.
                Dim Withheld As Decimal = CDec(F.un34.Value) - CDec(F.un30.Value) - CDec(F.un33.Value) - CDec(F.un57.Value)
                ' Invariant-culture "0.00" formatting writes the amount with a point and two
                ' decimals, whatever the machine's culture.
                Assert.Contains("<FederalIncomeTaxWithheldAmt>" & Withheld.ToString("0.00", Globalization.CultureInfo.InvariantCulture) & "</FederalIncomeTaxWithheldAmt>", Xml)
                Assert.Empty(Seen)
            Finally
                Variables.FlagM = WasFlagM
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
