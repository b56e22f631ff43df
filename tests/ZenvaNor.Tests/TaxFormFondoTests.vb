Imports ZenvaNor

' The State Insurance Fund (CFSE) payroll declaration: ToolFondoSeguroEstado opens ContribucionesFondo;
' choosing the year sums each employee's pay from July 1 of the year before to June 30 by the employee's
' Fund class (a line of ClaFondo.nmpr as the employee screen stores it), and ub1 prints the declaration.
Public Class TaxFormFondoTests

    <Fact>
    Public Sub DeclarationSumsTheFiscalYearsPayByFundClassAndPrintsIt()
        NewTaxCompany()
        ' Each line of the class file holds fields split by |; field 1 is the class key the form
        ' shows in unClave and field 0 the text it shows in Clasif.
        Dim Classes = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClaFondo.nmpr"))
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddEmployee("E3", "LUZ", "ORTIZ", "581000003")
        ' E1 and E2 share the first class and E3 gets the second, so the first line sums two
        ' employees' pay and the second only one.
        Exec("UPDATE `" & TaxDb & "`.Empleados SET ClaFondo=IF(Codigo='E3', @b, @a)", "@a", Classes(0), "@b", Classes(1))
        ' The fiscal year 2026 runs from July 1, 2025 to June 30, 2026.
        AddPayroll("E1", "20250630", 9999D)
        AddPayroll("E1", "20250701", 1000D)
        AddPayroll("E2", "20251015", 2000.25D)
        AddPayroll("E3", "20260630", 3000D)
        AddPayroll("E3", "20260701", 9999D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesFondo)("ToolFondoSeguroEstado")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                ' Clearing the selection first makes choosing 2026 a real change, so the sums are
                ' computed even if 2026 was already selected; SelectedItem matches by equality, so
                ' the list must hold the year as the Integer 2026.
                F.ComboBox1.SelectedIndex = -1
                F.ComboBox1.SelectedItem = 2026
                Assert.Equal(Classes(0).Split("|"c)(1), F.unClave01.Text)
                Assert.Equal(3000.25D, CDec(F.un01.Value))
                Assert.Equal(Classes(1).Split("|"c)(1), F.unClave02.Text)
                Assert.Equal(3000D, CDec(F.un02.Value))

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                ' An empty text means no PDF was written, and the collected messages go into the
                ' failure to show why.
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 3000.25D))
                ' Any message box raised while loading or printing fails the test.
                Assert.Empty(Seen)
            Finally
                ' Closing in Finally keeps a failed assertion from leaving the program's forms
                ' open for the next test.
                CloseProgram()
            End Try
        End Using
    End Sub

    ' The farm class 0005 (its key with leading zeros) gets its own line and its wages, like 8810 and 7380.
    <Fact>
    Public Sub FarmClassWagesAreCountedInItsLine()
        NewTaxCompany()
        Dim Classes = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClaFondo.nmpr"))
        ' Picks the class line whose key field equals the key; First throws if the file has no
        ' such class.
        Dim ClassOf = Function(key As String) Classes.First(Function(L) L.Split("|"c)(1) = key)
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddEmployee("E3", "LUZ", "ORTIZ", "581000003")
        AddEmployee("E4", "PEDRO", "CRUZ", "581000004")
        ' E3 and E4 both get 0005, so that class's line must count two employees.
        Exec("UPDATE `" & TaxDb & "`.Empleados SET ClaFondo=CASE Codigo WHEN 'E1' THEN @a WHEN 'E2' THEN @b ELSE @c END",
             "@a", ClassOf("8810"), "@b", ClassOf("7380"), "@c", ClassOf("0005"))
        AddPayroll("E1", "20251015", 5000D)
        AddPayroll("E2", "20260115", 3400D)
        AddPayroll("E3", "20260301", 1000D)
        AddPayroll("E4", "20260401", 2000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesFondo)("ToolFondoSeguroEstado")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                F.ComboBox1.SelectedIndex = -1
                F.ComboBox1.SelectedItem = 2026
                ' The 0005 class takes the form's third line, and unClave03 holds its key as the
                ' number 5, with the leading zeros dropped.
                Assert.Equal(ClassOf("0005").Split("|"c)(0), F.Clasif03.Text)
                Assert.Equal(5, CInt(F.unClave03.Value))
                ' With only three classes in use, the fourth line stays at -1.
                Assert.Equal(-1, CInt(F.unClave04.Value))
                Assert.Equal(3000D, CDec(F.un03.Value))
                Assert.Equal(2, CInt(F.unEmp03.Value))
                ' un34 totals every line: 5000 + 3400 + 1000 + 2000 = 11400, which includes the
                ' farm class's 3000.
                Assert.Equal(11400D, CDec(F.un34.Value))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
