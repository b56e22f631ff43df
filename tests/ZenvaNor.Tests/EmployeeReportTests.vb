Imports ZenvaNor

' The employee reports of the ribbon: "Mostrar Nominas" opens the payroll history (EmpleadosMostrarNom),
' where a click on an employee of the list fills the grid with that employee's payrolls of the newest
' year and a "Gran Total" row; "Datos Personales" opens the data sheets (EmpleadosMostrarDatos), where a
' click on a code shows that employee and the next two side by side and ub2 prints them to AimPr\AimPR.pdf;
' toolHorasTrabajadas opens the hours worked (EmpleadosMostrarHoras), where ub3 sums each employee's hours
' of the chosen months (rbc start month, rbt end month of the year in ComboBox1).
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
                ' Monthly totals (ck2) of January to March 2026: three months and their total, not June's pay.
                F.ck2.Checked = True
                F.mFechaI.Text = "01/01/2026"
                F.mFechaT.Text = "03/31/2026"
                Rows = Enumerable.Range(0, F.UltraGrid1.Rows.Count).Select(Function(I) F.UltraGrid1.Rows(I)).ToList()
                Assert.Equal({"Enero 2026", "Febrero 2026", "Marzo 2026", "Gran Total"}, Rows.Select(Function(R) CStr(R.Cells("FecOMes").Value)).ToArray())
                Assert.Equal("1,000.00", CStr(Rows.Last().Cells("Salar/Sueld").Value))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DataSheetsShowThreeEmployeesAndPrintThem()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddEmployee("E3", "LUZ", "ORTIZ", "581000003")
        AddEmployee("E4", "PEDRO", "COLON", "581000004")
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosMostrarDatos)("Datos Personales")
                Assert.NotNull(F)
                F.lbCodigos.SelectedItem = "E2"
                RaiseClick(F.lbCodigos)
                ClearPrintOutput()
                F.ub2.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.Matches("Nombre Completo +Jose Diaz +Luz Ortiz +Pedro Colon", Pdf)
                Assert.Matches("Seguro Social +581-00-0002 +581-00-0003 +581-00-0004", Pdf)
                Assert.DoesNotContain("Perez", Pdf)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HoursWorkedSumsTheChosenMonthsPerEmployee()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        Exec("UPDATE `" & TaxDb & "`.Empleados SET Departamento='VENTAS', Puesto='CAJERA' WHERE Codigo='E1'")
        For Each P As Object() In {New Object() {"20260109", 40, 2, 8}, New Object() {"20260320", 35.5, 0, 0}, New Object() {"20260410", 40, 0, 0}, New Object() {"20251219", 40, 0, 0}}
            AddPayroll("E1", CStr(P(0)), 600D)
            Exec("UPDATE `" & TaxDb & "`.Nominas SET HrsSencillas0=@s, HrsTMedio0=@m, HrsVac=@v WHERE CodigoNM='E1' AND FechaNM=@f", "@s", P(1), "@m", P(2), "@v", P(3), "@f", P(0))
        Next
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosMostrarHoras)("toolHorasTrabajadas")
                Assert.NotNull(F)
                ' First an earlier year, picked before any search: December 2025.
                F.ComboBox1.SelectedIndex = F.ComboBox1.Items.IndexOf("2025")
                F.rbc12.Checked = True
                F.rbt12.Checked = True
                F.ub3.PerformClick()
                Assert.Equal("Cubre de Diciembre del 2025 Hasta Diciembre del 2025", F.Label4.Text)
                Assert.Equal(40.0, CDbl(Assert.Single(F.UltraGrid1.Rows).Cells("Sencillas 0").Value))
                F.ComboBox1.Text = "2026"
                F.rbc01.Checked = True
                F.rbt03.Checked = True
                F.ub3.PerformClick()
                Assert.Equal(1, F.UltraGrid1.Rows.Count)
                Dim Row = F.UltraGrid1.Rows(0)
                Assert.Equal("VENTAS", CStr(Row.Cells("Departamento").Value))
                Assert.Equal(75.5, CDbl(Row.Cells("Sencillas 0").Value))
                Assert.Equal(2.0, CDbl(Row.Cells("T.Medio 0").Value))
                Assert.Equal(8.0, CDbl(Row.Cells("Hras Vac").Value))
                Assert.Equal(85.5, CDbl(Row.Cells("Total Trab").Value))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' E1's record cannot be read (a NULL in Puesto): the user is told and E1 gets no row, but E2, who
    ' follows and has no payroll in the months, still gets its own row, with no hours.
    <Fact>
    Public Sub HoursWorkedGoesOnPastAnEmployeeWhoseRecordCannotBeRead()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        Exec("UPDATE `" & TaxDb & "`.Empleados SET EmpSort=Codigo, Puesto=IF(Codigo='E1', NULL, Puesto)")
        AddPayroll("E1", "20260109", 600D)
        Exec("UPDATE `" & TaxDb & "`.Nominas SET HrsSencillas0=40")
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosMostrarHoras)("toolHorasTrabajadas")
                F.rbc01.Checked = True
                F.rbt03.Checked = True
                Seen.Clear()
                F.ub3.PerformClick()
                Dim Row = Assert.Single(F.UltraGrid1.Rows)
                Assert.Equal("Jose Diaz", CStr(Row.Cells("Nombre Empleado").Value))
                Assert.Equal(0.0, CDbl(Row.Cells("Sencillas 0").Value))
                Assert.Equal(0.0, CDbl(Row.Cells("Total Trab").Value))
                Assert.Single(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' Inactive staff only (rbP3): the grid has the inactive E2 and E3, and the code list offers only those
    ' two, so picking E2 in it goes to E2's row (with the active E1 listed first, it went to the next row).
    <Fact>
    Public Sub HoursWorkedOfInactiveStaffGoesToThePickedCode()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddEmployee("E3", "LUZ", "ORTIZ", "581000003")
        Exec("UPDATE `" & TaxDb & "`.Empleados SET EmpSort=Codigo, Activo=IF(Codigo='E1', 0, 1)")
        For Each C As String In {"E1", "E2", "E3"}
            AddPayroll(C, "20260109", 600D)
        Next
        Dim Seen As New List(Of String)
        Dim Saved As Byte = FilesDef.Compdata.MosActInac
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of EmpleadosMostrarHoras)("toolHorasTrabajadas")
                F.rbP3.Checked = True
                RaiseClick(F.rbP3)
                F.rbc01.Checked = True
                F.rbt03.Checked = True
                F.ub3.PerformClick()
                Assert.Equal(2, F.UltraGrid1.Rows.Count)
                Assert.Equal({"E2", "E3"}, F.lbCodigos.Items.Cast(Of Object)().Select(Function(I) CStr(I)).ToArray())
                F.lbCodigos.SelectedItem = "E2"
                RaiseClick(F.lbCodigos)
                Assert.Equal("Jose Diaz", CStr(F.UltraGrid1.ActiveRow.Cells("Nombre Empleado").Value))
                Assert.Empty(Seen)
            Finally
                FilesDef.Compdata.MosActInac = Saved
                FilesDef.CompdataXmlSaveNormal()
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
