Imports ZenvaNor

' The Christmas bonus (ribbon toolsBonoNavidad → EmpleadosVacBono, FlagM 2): ub3 computes every active
' employee's bonus over 1 October of the year before to 30 September of the chosen year
' (Vac_Enf_Bono_Mat / GetCalBonoVigente): hires before 26 January 2017 need 700 hours and get 3 % capped
' at 300 (fewer than 16 employees), later hires need 1350 hours and get 2 % capped at 300, halved when
' the first anniversary falls after the cut-off.
' The vacation and sick balances (toolVacacionesEnfermedad, FlagM 1): ub3 shows each active employee's
' available hours (Vac_Enf_Bono_Mat.CalculoVacEnf): a month earns the formula's days × 8 hours when its
' hours (worked + vacation taken, + sick taken for sick leave) reach tm, the balance is capped at a,
' taken hours are subtracted, and an opening balance (VacCalFecha, HorasVac) is carried in. An employee
' without formulas of his own follows the company's table (Editar Tabla de Vacaciones), else the standard one.
Public Class VacationBonusTests

    <Fact>
    Public Sub VacationAndSickBalancesFollowTheAccrualFormulas()
        NewTaxCompany()
        Const Vac As String = "<d1.25><tm115><tn000><em000><en000><a0080>"
        Const Enf As String = "<d1.00><tm115><tn000><em000><en000><a0000>"
        For Each Cod As String In {"V1", "V2"}
            AddEmployee(Cod, "EMP" & Cod, "RIVERA", "58200000" & Cod.Substring(1))
            Exec("UPDATE `" & TaxDb & "`.Empleados SET FechaIng='20250101', Vac1=@v, Enf1=@e WHERE Codigo=@c", "@v", Vac, "@e", Enf, "@c", Cod)
        Next
        Exec("UPDATE `" & TaxDb & "`.Empleados SET VacCalFecha='20251231', HorasVac=75 WHERE Codigo='V2'")
        ' V1: January earns 10 + 8; February's 100 hours earn nothing; March's 112 worked + 8 vacation
        ' hours earn 10 + 8 and the 8 taken leave 12 vacation hours. V2: 75 + 10 capped at 80.
        For Each P As Object() In {New Object() {"V1", "20260109", 120, 0}, New Object() {"V1", "20260213", 100, 0},
                                   New Object() {"V1", "20260313", 112, 8}, New Object() {"V2", "20260109", 120, 0}}
            AddPayroll(CStr(P(0)), CStr(P(1)), 1000D)
            Exec("UPDATE `" & TaxDb & "`.Nominas SET HrsSencillas0=@h, HrsVac=@v WHERE CodigoNM=@c AND FechaNM=@f", "@h", P(2), "@v", P(3), "@c", P(0), "@f", P(1))
        Next
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosVacBono)("toolVacacionesEnfermedad")
                Assert.NotNull(F)
                F.ub3.PerformClick()
                Dim Rows As New Dictionary(Of String, String)
                For I As Integer = 0 To F.UltraGrid1.Rows.Count - 1
                    Dim R = F.UltraGrid1.Rows(I)
                    Rows(CStr(R.Cells("Código Empleado").Value)) = CStr(R.Cells("Hrs Vac").Value) & "/" & CStr(R.Cells("Hrs Enf").Value)
                Next
                Assert.Equal("12/16", Rows("V1"))
                Assert.Equal("80/8", Rows("V2"))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeWithoutFormulasFollowsTheCompanyTable()
        NewTaxCompany()
        AddEmployee("V3", "EMPV3", "RIVERA", "582000003")
        ' 100 hours a month: short of the standard table's 130, enough for the company's 100.
        For Each Fecha As String In {"20260109", "20260213"}
            AddPayroll("V3", Fecha, 1000D)
            Exec("UPDATE `" & TaxDb & "`.Nominas SET HrsSencillas0=100 WHERE CodigoNM='V3' AND FechaNM=@f", "@f", Fecha)
        Next
        Dim Seen As New List(Of String)
        ' Mantenimiento → Editar Tabla de Vacaciones: 1 vacation day and half a sick day a month from 100 hours.
        Using Msg = NoteMessages(Seen), Tabla = WhenShown(Of EditarTablaVacEnf)(Sub(T)
                                                                                    T.tbVac1A.Text = "1.00" : T.tbVac2A.Text = "100" : T.tbVac3A.Text = "0"
                                                                                    T.tbVac4A.Text = "0" : T.tbVac5A.Text = "0" : T.tbVac6A.Text = "0"
                                                                                    T.tbEnf1A.Text = "0.50" : T.tbEnf2A.Text = "100" : T.tbEnf3A.Text = "0"
                                                                                    T.tbEnf4A.Text = "0" : T.tbEnf5A.Text = "0" : T.tbEnf6A.Text = "0"
                                                                                    T.ub3.PerformClick()
                                                                                    T.ub1.PerformClick()
                                                                                End Sub)
            Try
                OpenFromRibbon(Of EditarTablaVacEnf)("toolEditarTablaVacaciones")
                Assert.Equal({"SalvadaFormulaVac"}, Seen.ToArray())
                Dim F = OpenFromRibbon(Of EmpleadosVacBono)("toolVacacionesEnfermedad")
                F.ub3.PerformClick()
                Dim R = F.UltraGrid1.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Single(Function(X) CStr(X.Cells("Código Empleado").Value) = "V3")
                Assert.Equal("16/8", CStr(R.Cells("Hrs Vac").Value) & "/" & CStr(R.Cells("Hrs Enf").Value))
                Assert.Equal({"SalvadaFormulaVac"}, Seen.ToArray())
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ChristmasBonusFollowsTheHoursPercentCapAndFirstYearRules()
        NewTaxCompany()
        AddBonusEmployee("B1", "20150101", 800, 12000D)   ' 3 % = 360, capped at 300
        AddBonusEmployee("B2", "20200101", 800, 20000D)   ' short of 1350 hours: no bonus
        AddBonusEmployee("B3", "20251101", 1400, 10000D)  ' 2 % = 200, first year: 100
        AddBonusEmployee("B4", "20100101", 700, 5000D)    ' 3 % = 150
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosVacBono)("toolsBonoNavidad")
                Assert.NotNull(F)
                F.ComboBox1.Text = "2026"
                Variables.AnoInUse = "2026"
                F.ck1.Checked = False
                F.ck2.Checked = False
                F.ub3.PerformClick()
                Dim Bono As New Dictionary(Of String, String)
                For I As Integer = 0 To F.UltraGrid1.Rows.Count - 1
                    Bono(CStr(F.UltraGrid1.Rows(I).Cells("Código Empleado").Value)) = CStr(F.UltraGrid1.Rows(I).Cells("Bono").Value)
                Next
                Assert.Equal("300.00", Bono("B1"))
                Assert.Equal("0.00", Bono("B2"))
                Assert.Equal("100.00", Bono("B3"))
                Assert.Equal("150.00", Bono("B4"))
                Assert.Equal("550.00", Bono("Total del Bono"))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ''' <summary>An employee hired on ingreso with one payroll line of the bonus year: hours at straight time and their pay.</summary>
    Private Shared Sub AddBonusEmployee(codigo As String, ingreso As String, horas As Decimal, pago As Decimal)
        AddEmployee(codigo, "EMP" & codigo, "RIVERA", "58100000" & codigo.Substring(1))
        Exec("UPDATE `" & TaxDb & "`.Empleados SET FechaIng=@i WHERE Codigo=@c", "@i", ingreso, "@c", codigo)
        AddPayroll(codigo, "20260109", pago)
        Exec("UPDATE `" & TaxDb & "`.Nominas SET HrsSencillas0=@h, TotalSencillo0=@p, TotalSalario=@p WHERE CodigoNM=@c", "@h", horas, "@p", pago, "@c", codigo)
    End Sub

End Class
