Imports ZenvaNor

' The Christmas bonus (ribbon toolsBonoNavidad → EmpleadosVacBono, FlagM 2): ub3 computes every active
' employee's bonus over 1 October of the year before to 30 September of the chosen year
' (Vac_Enf_Bono_Mat / GetCalBonoVigente): hires before 26 January 2017 need 700 hours and get 3 % capped
' at 300 (fewer than 16 employees), later hires need 1350 hours and get 2 % capped at 300, halved when
' the first anniversary falls after the cut-off.
Public Class VacationBonusTests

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
