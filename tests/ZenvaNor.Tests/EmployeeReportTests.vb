Imports System.Reflection
Imports ZenvaNor

' The employee reports of the ribbon: "Mostrar Nominas" opens the payroll history (EmpleadosMostrarNom),
' where a click on an employee of the list fills the grid with that employee's payrolls of the newest
' year and a "Gran Total" row.
Public Class EmployeeReportTests

    <Fact>
    Public Sub PayrollHistoryShowsTheEmployeesPayrollsOfTheYearWithTheirTotal()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E1", "20260109", 1000D)
        AddPayroll("E1", "20260605", 1234.56D)
        AddPayroll("E1", "20251219", 5000D)
        AddPayroll("E2", "20260109", 777.77D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosMostrarNom)("Mostrar Nominas")
                Assert.NotNull(F)
                Compdata.AnoComienza = 0
                Compdata.AnoTermina = 0
                F.ListBox1.SelectedItem = "E1"
                RaiseClick(F.ListBox1)
                Dim Rows = Enumerable.Range(0, F.UltraGrid1.Rows.Count).Select(Function(I) F.UltraGrid1.Rows(I)).ToList()
                Dim Fechas = Rows.Select(Function(R) CStr(R.Cells("FecOMes").Value)).ToList()
                Assert.Contains("2026", String.Join(" ", F.cb1.Items.Cast(Of Object)()))
                Assert.Equal(3, Fechas.Count)
                Assert.Equal("Gran Total", Fechas.Last())
                Assert.Equal("2,234.56", CStr(Rows.Last().Cells("Salar/Sueld").Value))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    Private Shared Sub RaiseClick(C As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

End Class
