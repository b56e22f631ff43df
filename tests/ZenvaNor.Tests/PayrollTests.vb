Imports ZenvaNor

' Making a payroll ("Trabajar con Nóminas", ribbon toolCrearNomina), showing it back ("Mostrar Nóminas
' Trabajadas", "Totales de Nómina") and deleting it ("Borrar Nóminas"). Rates come from the shipped
' rates file for 2026 (Social Security 6.2 %, Medicare 1.45 %, disability 0.3 % up to 9,000, chauffeur's
' insurance 0.50 a week); the expected figures below are worked out from those rules by hand.
Public Class PayrollTests

    ' A1: 40 h x 15.00 = 600.00; SS 37.20, Medicare 8.70, disability 1.80; income tax: 600 - 2 x 48 = 504,
    '     14 % - 45.80 = 24.76; loan 25 and fixed deduction 10: deductions 107.46, net 492.54.
    ' A2: salary 800.00; SS 49.60, Medicare 11.60, chauffeur 0.50 and no disability; income tax: 800 - 135
    '     (married, full exemption) - 9.50 (one concession) = 655.50, 14 % - 45.80 = 45.97; donation 5:
    '     deductions 112.67, net 687.33.
    <Fact>
    Public Sub PayrollForTwoEmployeesSavesTheirLinesAndTheMonthTotals()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                Assert.NotNull(F)
                MakeTwoEmployeePayroll(F)
                Assert.Equal(2, CType(F.UltraGrid1.DataSource, DataTable).Rows.Count)
                ' The employee on screen stays locked for payroll until the screen is closed.
                Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_record_locks WHERE db_name=@d AND lock_type='PAYROLL_EMPLOYEE'", "@d", PayDb)))
                F.Close()
                Application.DoEvents()
                Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_record_locks WHERE db_name=@d", "@d", PayDb)))
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Const D As String = "20260109"
        Assert.Equal(600D, Line("A1", D, "TotalPagos"))
        Assert.Equal(37.2D, Line("A1", D, "DedSegSoc"))
        Assert.Equal(8.7D, Line("A1", D, "DedMedicare"))
        Assert.Equal(24.76D, Line("A1", D, "DedIncTax"))
        Assert.Equal(1.8D, Line("A1", D, "DedIncapac"))
        Assert.Equal(25D, Line("A1", D, "Prestamo1"))
        Assert.Equal(492.54D, Line("A1", D, "TotalNetoNom"))
        Assert.Equal(800D, Line("A2", D, "SueldosSem"))
        Assert.Equal(45.97D, Line("A2", D, "DedIncTax"))
        Assert.Equal(0D, Line("A2", D, "DedIncapac"))
        Assert.Equal(0.5D, Line("A2", D, "DedSegChof"))
        Assert.Equal(112.67D, Line("A2", D, "TotalDed"))
        Assert.Equal(687.33D, Line("A2", D, "TotalNeto"))
        ' The loan balance went down by the installment.
        Assert.Equal(75D, CDec(Scalar("SELECT Prestamo1Balance FROM `" & PayDb & "`.Empleados WHERE Codigo='A1'")))
        ' The month's Totales row adds both lines.
        Assert.Equal(1400D, MonthTotal("202601", "TotPagos"))
        Assert.Equal(86.8D, MonthTotal("202601", "TSegSocR"))
        Assert.Equal(20.3D, MonthTotal("202601", "TMedicRR"))
        Assert.Equal(70.73D, MonthTotal("202601", "TIncTaxT"))
        Assert.Equal(1.8D, MonthTotal("202601", "TIncapRT"))
        Assert.Equal(0.5D, MonthTotal("202601", "TSChofRT"))
        Assert.Equal(600D, MonthTotal("202601", "TotSujIc"))
        Assert.Equal(5D, MonthTotal("202601", "TDonati"))
        Assert.Equal(1179.87D, MonthTotal("202601", "TNetoNomT"))
        Assert.Equal(1179.87D, MonthTotal("202601", "TNetoTot"))
    End Sub

    ' Report 4 ("pagos y deducciones") splits the pays: wages under Sueldos, commissions under Otros, and
    ' T.Pagos adds each once (A2: 800 + 100 = 900). The year's totals show the run: 600 + 900 = 1,500 paid,
    ' and its net is what the lines keep (A1 492.54, A2 900 - SS 55.80 - Medicare 13.05 - tax 59.97 -
    ' chauffeur 0.50 = 770.68, together 1,263.22).
    <Fact>
    Public Sub ShowRunsAndTotalsReadThePayrollBack()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Dim Seen As New List(Of String)
        Dim Report As DataTable, Year As DataTable
        ' The QuickBooks company file (the InQB stand-in's) holds a bank account, for the journal step of the totals.
        Dim QbFile As String = IO.Path.GetTempFileName(), QbBefore As String = Environment.GetEnvironmentVariable("INQB_DATA")
        IO.File.WriteAllText(QbFile, "{""Type"":""Account"",""AccountName"":""BANCO UNO"",""AccountType"":""Bank""}")
        Environment.SetEnvironmentVariable("INQB_DATA", QbFile)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                EnterLine(F, "A1", Sub() F.unHrsS0.Value = 40D)
                EnterLine(F, "A2", Sub() F.unComisiones.Value = 100D)
                F.Close()
                Dim M As NominasMostrar = PayRibbon(Of NominasMostrar)("toolMostrarNomina")
                Assert.NotNull(M)
                Activate(M)
                Assert.Equal("01/09/2026", CStr(M.ListBox1.Items(0)))
                M.ListBox1.SelectedIndex = 0
                Click(M.ListBox1)
                M.ComboBox1.SelectedIndex = 4
                Report = CType(M.UltraGrid1.DataSource, DataTable)
                Dim T As NominasMostrarTotNom = PayRibbon(Of NominasMostrarTotNom)("toolTotalesNomina")
                Assert.NotNull(T)
                Activate(T)
                Year = CType(T.UltraGrid1.DataSource, DataTable)
                ' The journal step ("ok") with no run picked gives the list and both grids back.
                T.UltraGrid1.ActiveRow = Nothing
                T.ub5.PerformClick()
                Assert.True(T.Panel3.Enabled AndAlso T.UltraGrid1.Enabled AndAlso T.UltraGrid2.Enabled)
                Assert.False(T.Panel4.Visible)
            End Using
        Finally
            ClosePayProgram()
            Environment.SetEnvironmentVariable("INQB_DATA", QbBefore)
            IO.File.Delete(QbFile)
        End Try
        Assert.Empty(Seen)
        Dim A2 As DataRow = Report.Select("[Código Empleado]='A2'").Single()
        Assert.Equal(800D, CDec(A2("Sueldos")))
        Assert.Equal(100D, CDec(A2("Otros")))
        Assert.Equal(900D, CDec(A2("T.Pagos")))
        Dim Run As DataRow = Year.Select("[Fecha Nómina]='01/09/2026'").Single()
        Assert.Equal(1500D, CDec(Run("Total Pagos")))
        Assert.Equal(1263.22D, CDec(Run("Total Neto")))
    End Sub

    ' Deleting the run ("Borrar Nóminas") removes its lines, gives A1 back the 25 taken from the loan and
    ' takes the lines out of the month's Totales row, which then holds nothing.
    <Fact>
    Public Sub DeletingThePayrollRestoresLoanBalanceAndMonthTotals()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen, "SecondButton")
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Assert.Equal(1400D, MonthTotal("202601", "TotPagos"))
                Dim B As NominaBorrar = PayRibbon(Of NominaBorrar)("toolBorrarNominaExistente")
                Assert.NotNull(B)
                Activate(B)
                B.ListBox1.SelectedIndex = B.ListBox1.Items.IndexOf("01/09/2026")
                Click(B.ListBox1)
                B.ub3.PerformClick()
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal({"SeguroDeBorrar"}, Seen.ToArray())
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM `" & PayDb & "`.Nominas")))
        Assert.Equal(100D, CDec(Scalar("SELECT Prestamo1Balance FROM `" & PayDb & "`.Empleados WHERE Codigo='A1'")))
        For Each Col In {"TotPagos", "TSegSocR", "TMedicRR", "TIncTaxT", "TIncapRT", "TSChofRT", "TDedFij1T", "TDonati", "TNetoNomT", "TNetoTot", "TotSujSS", "TotSujIc"}
            Assert.True(MonthTotal("202601", Col) = 0D, Col & " = " & MonthTotal("202601", Col))
        Next
    End Sub

    ''' <summary>Raises the form's Activated event, as bringing the window to the front does.</summary>
    Private Shared Sub Activate(F As Form)
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A click on the control (its Click event), as the mouse gives it.</summary>
    Private Shared Sub Click(C As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

End Class
