Imports ZenvaNor

' The rules a payroll line rests on: the income-tax withholding tables of NomProcess (per period and
' employee status), the yearly caps of Social Security and disability and the extra Medicare, the
' agricultural, chauffeur's insurance, veteran and shared-custody branches, the loan installment and
' the net pay. Expected figures are worked out by hand from the rules (2026 rates of the shipped rates
' file: Social Security 6.2 % up to 184,500 a year, Medicare 1.45 %, 0.9 % more over 200,000,
' disability 0.3 % up to 9,000, chauffeur's insurance 0.50 a week).
Public Class PayrollRulesTests

    ''' <summary>Runs one withholding routine on the taxable pay with the employee's data; returns Amt.</summary>
    Private Shared Function Tax(routine As Action, pay As Decimal, ano As String, Optional depen As Byte = 0, Optional civil As String = "S",
                                Optional exenc As String = "N", Optional conces As Byte = 0, Optional custodia As Short = 0,
                                Optional veterano As Short = 0, Optional mssrr As Short = 0) As Decimal
        Variables.AnoInUse = ano
        Variables.eDepen = depen : Variables.eEstCiv = civil : Variables.eExenc = exenc : Variables.eConces = conces
        Variables.eCusCompa = custodia : Variables.eEmpVeter = veterano : Variables.eEmpMssrr = mssrr
        Variables.c2 = pay
        Variables.Amt = 0
        routine()
        Return Math.Round(Variables.Amt, 2)
    End Function

    <Fact>
    Public Sub IncomeTaxWithholdingFollowsThePeriodTableAndTheEmployeeStatus()
        ' Weekly: 600 - 2 x 48 = 504, 14 % - 45.80.
        Assert.Equal(24.76D, Tax(AddressOf NomProcess.CalSemanalCmd, 600, "2026", depen:=2))
        ' Shared custody halves the dependents' allowance: 600 - 48 = 552, 14 % - 45.80.
        Assert.Equal(31.48D, Tax(AddressOf NomProcess.CalSemanalCmd, 600, "2026", depen:=2, custodia:=-1))
        ' Up to 2012 the older weekly table: 504 x 14 % - 39.80.
        Assert.Equal(30.76D, Tax(AddressOf NomProcess.CalSemanalCmd, 600, "2012", depen:=2))
        ' Under the first bracket nothing is withheld.
        Assert.Equal(0D, Tax(AddressOf NomProcess.CalSemanalCmd, 150, "2026"))
        ' Biweekly, single claiming the exemption: 1500 - 96 - 135 = 1269, 14 % - 91.50.
        Assert.Equal(86.16D, Tax(AddressOf NomProcess.CalBiSemanalCmd, 1500, "2026", depen:=1, exenc:=""))
        ' Semimonthly, married with half the exemption: 1200 - 146 = 1054, 14 % - 99.20.
        Assert.Equal(48.36D, Tax(AddressOf NomProcess.CalQuincenalCmd, 1200, "2026", civil:="C", exenc:="M"))
        ' Monthly, married, full exemption, 2 dependents and veteran: 3000 - 416 - 583 - 125 = 1876, 7 % - 52.50.
        Assert.Equal(78.82D, Tax(AddressOf NomProcess.CalMensualCMD, 3000, "2026", depen:=2, civil:="C", exenc:="C", veterano:=-1))
        ' Up to 2012 the older monthly table: 1940 is past its 1916.70 edge, 14 % - 172.10.
        Assert.Equal(99.5D, Tax(AddressOf NomProcess.CalMensualCMD, 1940, "2012"))
        ' Annual, married, full exemption and one concession: 30000 - 7000 - 500 = 22500, 7 % - 630.
        Assert.Equal(945D, Tax(AddressOf NomProcess.CalAnualCmd, 30000, "2026", civil:="C", exenc:="C", conces:=1))
        ' An employee marked Mssrr is not withheld.
        Assert.Equal(0D, Tax(AddressOf NomProcess.CalSemanalCmd, 2000, "2026", mssrr:=-1))
    End Sub

    ' Earlier in 2026 the employee was paid 199,800, of which 184,000 was subject to Social Security,
    ' 7,000 to unemployment and 9,000 to disability. A weekly line of 1,000 is subject to Social
    ' Security for only the 500 left under the cap (31.00), to Medicare for all of it (14.50) and to the
    ' extra 0.9 % for the 800 over 200,000 (7.20), and to no disability. Income tax: 1000 x 25 % - 133.60
    ' = 116.40. Net 1000 - 169.10 = 830.90.
    <Fact>
    Public Sub SocialSecurityAndDisabilityStopAtTheYearsCapAndExtraMedicareStartsOver200000()
        NewPayrollCompany()
        AddPayEmployee("B1", "1", "SueldoSem", 1000, "EstCivil", "S", "Exencion", "N")
        Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, Nombre, ApellidoPat, FechaNM, TotalPagos, TotSujSS, TotSujDS, TotSujIc, TotSujMR) " &
             "VALUES ('B1', 'EMPB1', 'RIVERA', '20260102', 199800, 184000, 7000, 9000, 199800)")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                EnterLine(F, "B1", Sub()
                                   End Sub)
                F.Close()
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Const D As String = "20260109"
        Assert.Equal(500D, Line("B1", D, "TotSujSS"))
        Assert.Equal(31D, Line("B1", D, "DedSegSoc"))
        Assert.Equal(14.5D, Line("B1", D, "DedMedicare"))
        Assert.Equal(800D, Line("B1", D, "TotSujMR2"))
        Assert.Equal(7.2D, Line("B1", D, "TRetMeR"))
        Assert.Equal(0D, Line("B1", D, "TotSujDS"))
        Assert.Equal(0D, Line("B1", D, "TotSujIc"))
        Assert.Equal(0D, Line("B1", D, "DedIncapac"))
        Assert.Equal(116.4D, Line("B1", D, "DedIncTax"))
        Assert.Equal(830.9D, Line("B1", D, "TotalNetoNom"))
    End Sub

    ' G1 is agricultural: 40 h x 10 = 400 go to the agricultural bases (A columns) and to the month's
    ' agricultural Social Security and Medicare (24.80, 5.80). H1 drives (chauffeur's insurance) and is
    ' paid biweekly: 2 weeks x 0.50 = 1.00 and no disability. V1, a veteran with shared custody of 2
    ' dependents (flags as the employee screen saves them), weekly 600: 600 - 48 - 29 = 523,
    ' 14 % - 45.80 = 27.42. M1 is marked Mssrr: no income tax.
    <Fact>
    Public Sub AgriculturalChauffeurVeteranCustodyAndMssrrBranches()
        NewPayrollCompany()
        AddPayEmployee("G1", "1", "TipoHora1", 10, "EmpAgrSN", 1, "Exencion", "N")
        AddPayEmployee("H1", "2", "SueldoBSem", 1000, "EmpIncChof", 1, "Licencia", "LH1", "Exencion", "N")
        AddPayEmployee("M1", "3", "SueldoSem", 600, "EmpMSRRS", 255, "Exencion", "N")
        AddPayEmployee("V1", "4", "SueldoSem", 600, "Dependientes", 2, "EmpCustodia", 255, "EmpVeterano", 255, "Exencion", "N")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                EnterLine(F, "G1", Sub() F.unHrsS0.Value = 40D)
                F.ub5.PerformClick()
                F.cbTipo.SelectedIndex = 1
                Assert.Equal("H1", F.tbCodigo.Text)
                F.ub3.PerformClick()
                F.cbTipo.SelectedIndex = 0
                EnterLine(F, "M1", Sub()
                                   End Sub)
                EnterLine(F, "V1", Sub()
                                   End Sub)
                F.Close()
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Const D As String = "20260109"
        Assert.Equal(1D, Line("G1", D, "EmpAgrNS"))
        Assert.Equal(400D, Line("G1", D, "TotSujSA"))
        Assert.Equal(0D, Line("G1", D, "TotSujSS"))
        Assert.Equal(400D, Line("G1", D, "TotSujMA"))
        Assert.Equal(0D, Line("G1", D, "TotSujMR"))
        Assert.Equal(24.8D, MonthTotal("202601", "TSegSocA"))
        Assert.Equal(5.8D, MonthTotal("202601", "TMedicRA"))
        Assert.Equal(1000D, Line("H1", D, "SueldoBSem"))
        Assert.Equal(1D, Line("H1", D, "DedSegChof"))
        Assert.Equal(0D, Line("H1", D, "DedIncapac"))
        Assert.Equal(0D, Line("M1", D, "DedIncTax"))
        Assert.Equal(27.42D, Line("V1", D, "DedIncTax"))
        ' Only H1's line is chauffeur's; everybody else's wages add up in the general columns.
        Assert.Equal(1D, MonthTotal("202601", "TSChofRT"))
        Assert.Equal(37.2D + 37.2D + 62D, MonthTotal("202601", "TSegSocR"))
    End Sub

    ' L1 owes 20 on a loan whose installment is 25: the line takes 20 and a larger figure typed by hand
    ' is refused (DescuentPrestamo) and put back to 20. Net pay: 10 h x 10 = 100 less SS 6.20, Medicare
    ' 1.45, disability 0.30 and the loan 20 (no income tax under the first bracket) = 72.05 for the
    ' payroll; the non-taxable pay of the record (50) and the reimbursed expenses typed (15) give a total
    ' net of 137.05. The loan is paid off.
    <Fact>
    Public Sub LoanInstallmentIsCappedByTheBalanceAndNetAddsNonTaxablePays()
        NewPayrollCompany()
        AddPayEmployee("L1", "1", "TipoHora1", 10, "Exencion", "N", "PagNoTrib1", 50,
                       "Prestamo1Balance", 20, "Prestamo1Descontar", 25, "Prestamo1Id", "P9", "Prestamo1Descripcion", "ADELANTO")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                EnterLine(F, "L1", Sub()
                                       Assert.Equal(20D, CDec(F.unPrest1.Value))
                                       F.unPrest1.Value = 30D
                                       Assert.True(WaitFor(Function() Seen.Contains("DescuentPrestamo"), 5))
                                       Assert.Equal(20D, CDec(F.unPrest1.Value))
                                       F.unHrsS0.Value = 10D
                                       F.unGastos.Value = 15D
                                   End Sub)
                F.Close()
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal({"DescuentPrestamo"}, Seen.ToArray())
        Const D As String = "20260109"
        Assert.Equal(20D, Line("L1", D, "Prestamo1"))
        Assert.Equal(0D, Line("L1", D, "DedIncTax"))
        Assert.Equal(72.05D, Line("L1", D, "TotalNetoNom"))
        Assert.Equal(137.05D, Line("L1", D, "TotalNeto"))
        Assert.Equal(0D, CDec(Scalar("SELECT Prestamo1Balance FROM `" & PayDb & "`.Empleados WHERE Codigo='L1'")))
    End Sub

End Class
