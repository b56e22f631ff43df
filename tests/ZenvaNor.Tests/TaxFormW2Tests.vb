Imports ZenvaNor

' The W-2 (499R-2/W-2PR) electronic file: the ribbon's W2 opens ContribucionesW2, the year lists the year's
' employees in ug2, a click moves each to ug3, ub29 checks them and opens the employer panel, and ub27
' writes the EFW2 text file Udir\W2-Magnetico\<employer>\<year>\W2_<employer>.txt (RA/RE, one RW per
' employee with the Social Security wages capped at the year's maximum, RT/RF).
Public Class TaxFormW2Tests

    <Fact>
    Public Sub ElectronicW2FileHoldsEachEmployeesWagesWithTheSocialSecurityCap()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' E1 earns more than the 2026 Social Security maximum (184,500).
        AddPayroll("E1", "20260130", 100000D)
        AddPayroll("E1", "20260630", 100000D, sujSS:=84500D)
        AddPayroll("E2", "20260315", 30000.55D)

        Dim Seen As New List(Of String)
        ' The reminder to review the returns first and the closing notice are expected.
        Using NoteMessages(Seen, "SugerimosRevisarPlanillas=FirstButton", "FinExpRegular=FirstButton")
            Try
                Dim F = OpenW2("2026", 2)
                Assert.Equal(2, F.ug3.Rows.Count)

                Dim Txt As String = WriteFromPanel(F, F.ub29, "W2-Magnetico", "2026", "W2_TALLER PRUEBA INC.txt")
                Assert.True(IO.File.Exists(Txt), "no W-2 file; messages: " & String.Join(" | ", Seen) & " " & String.Join(" | ", F.ListBox4.Items.Cast(Of Object)()))
                Assert.All(IO.File.ReadAllLines(Txt), Sub(L) Assert.Equal(512, L.Length))
                Dim Rw = IO.File.ReadAllLines(Txt).Where(Function(L) L.StartsWith("RW")).ToList()
                Assert.Equal(2, Rw.Count)
                Dim E1 = Rw.Single(Function(L) L.Contains("581000001"))
                Dim E2 = Rw.Single(Function(L) L.Contains("581000002"))
                ' Social Security wages stop at the maximum; Medicare wages do not.
                Assert.Contains("00018450000", E1)
                Assert.Contains("00020000000", E1)
                Assert.Contains("00003000055", E2)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' A 2018 payroll entered through "Trabajar con Nóminas", on a company whose rates are loaded as CrearEditarComp
    ' loads them: E1 is paid 130,000 in one week, over the 2018 Social Security maximum (128,400), E2 1,000. The W-2
    ' screen then prints the forms (ub8), writes the EFW2 file twice (ub11) and the SURI workbook (ub10).
    <Fact>
    Public Sub W2For2018PayrollShowsSocialSecurityWagesAndNineDigitControlNumbers()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' The rate globals as the program starts; an earlier test may have left another year's rates in them.
        Variables.pSSoEmp = 0 : Variables.pMedEmp = 0 : Variables.pMaxSSo = 0
        Dim Seen As New List(Of String)
        Using Msg = NoteMessages(Seen, "FinExpRegular=FirstButton", "FinExpExcel=FirstButton"), Pr = Answer(Of Imprimir)("ub1")
            Try
                Dim N = OpenFromRibbon(Of Nominas)("toolCrearNomina")
                NomProcess.UpdatePMDatFromLocalFile(True)
                N.dtFecha.Value = New Date(2018, 1, 5)
                N.cbTipo.SelectedIndex = 0
                EnterLine(N, "E1", Sub() N.unSueldo.Value = 130000D)
                EnterLine(N, "E2", Sub() N.unSueldo.Value = 1000D)
                N.Close()
                Assert.Equal(7960.8D + 62D, SumNominas("DedSegSoc", "20180101", "20181231"))
                Assert.Equal(1885D + 14.5D, SumNominas("DedMedicare", "20180101", "20181231"))

                Dim F = OpenW2("2018", 2)

                ClearPrintOutput()
                F.tbNumConf.Text = "A1234567890"
                F.ub8.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 128400D), "no Social Security wages on the W-2")
                Assert.Matches("(?<![0-9])800000101(?![0-9])", Pdf)

                ' The second run takes the control numbers the first one kept.
                Dim Runs As New List(Of String())
                For Run As Integer = 1 To 2
                    Runs.Add(IO.File.ReadAllLines(WriteFromPanel(F, F.ub11, "W2-Magnetico", "2018", "W2_TALLER PRUEBA INC.txt")))
                Next
                Assert.All(Runs(1), Sub(L) Assert.Equal(512, L.Length))
                Assert.Equal(Runs(0), Runs(1))
                Assert.Contains("00012840000", Runs(1).Single(Function(L) L.StartsWith("RW") AndAlso L.Contains("581000001")))

                Dim Xlsx As String = WriteFromPanel(F, F.ub10, "ExcelExport", "2018", "W2-TALLER PRUEBA INC-2018.xlsx")
                Assert.True(IO.File.Exists(Xlsx), "no workbook; messages: " & String.Join(" | ", Seen))
                Dim Rows = SheetRows(Xlsx, "Empleados")
                Assert.Equal({"581000001", "581000002"}, Rows.Select(Function(W) W("B")).ToArray())
                Assert.Equal("128400", Rows(0)("AM"))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' 2017: E1, born in 1995, is a young worker (16 to 26) paid 90,000; only the pay above the 40,000 exemption
    ' (50,000) is taxable, and the RO record's wage fields carry it.
    <Fact>
    Public Sub ElectronicW2For2017TaxesAYoungWorkersPayAboveTheExemption()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        Exec("UPDATE `" & TaxDb & "`.Empleados SET FechaNac='19950115' WHERE Codigo='E1'")
        AddPayroll("E1", "20170630", 90000D)
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen, "SugerimosRevisarPlanillas=FirstButton", "FinExpRegular=FirstButton")
            Try
                Dim F = OpenW2("2017", 1)
                Dim Txt As String = WriteFromPanel(F, F.ub11, "W2-Magnetico", "2017", "W2_TALLER PRUEBA INC.txt")
                Assert.True(IO.File.Exists(Txt), "no W-2 file; messages: " & String.Join(" | ", Seen))
                Dim Ro = IO.File.ReadAllLines(Txt).Single(Function(L) L.StartsWith("RO"))
                Assert.Contains("00005000000", Ro)
                Assert.DoesNotContain("00004000000", Ro)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' 2021: E1's payroll withheld 9,300 of Social Security, over the year's maximum (8,853.60), which the RW record
    ' reports; the employer's RE record carries the contact's fax number.
    <Fact>
    Public Sub ElectronicW2For2021CapsSocialSecurityTaxAndWritesTheContactFax()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E1", "20210630", 150000D)
        AddPayroll("E2", "20210315", 30000D)
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen, "SugerimosRevisarPlanillas=FirstButton", "FinExpRegular=FirstButton", "FinExpExcel=FirstButton")
            Try
                Dim F = OpenW2("2021", 2)
                ' The SURI workbook caps the Social Security tax too (column AP).
                Dim Xlsx As String = WriteFromPanel(F, F.ub10, "ExcelExport", "2021", "W2-TALLER PRUEBA INC-2021.xlsx")
                Assert.Equal("8853.6", SheetRows(Xlsx, "Empleados")(0)("AP"))
                Dim Txt As String = WriteFromPanel(F, F.ub29, "W2-Magnetico", "2021", "W2_TALLER PRUEBA INC.txt", Sub() F.mPerFax.Text = "7875559999")
                Assert.True(IO.File.Exists(Txt), "no W-2 file; messages: " & String.Join(" | ", Seen))
                Dim Lines = IO.File.ReadAllLines(Txt)
                Assert.All(Lines, Sub(L) Assert.Equal(512, L.Length))
                Assert.Contains("00000885360", Lines.Single(Function(L) L.StartsWith("RW") AndAlso L.Contains("581000001")))
                Assert.Contains("7875559999", Lines.Single(Function(L) L.StartsWith("RE")))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' A click on the year's list before any of its rows is active (an empty spot of the list) adds nobody
    ' and does not fail; a click on a row then moves that employee as before.
    <Fact>
    Public Sub ClickOnTheW2ListBeforeAnyRowIsActiveAddsNobody()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260130", 30000D)
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesW2)("W2")
                F.ComboBox1.Text = "2026"
                F.ub14.PerformClick()
                Assert.True(WaitFor(Function() F.ug2.Rows.Count = 1, 5), "the year's employees were not listed")
                Assert.Null(F.ug2.ActiveRow)
                RaiseClick(F.ug2)
                Assert.Equal(0, F.ug3.Rows.Count)
                F.ug2.ActiveRow = F.ug2.Rows(0)
                RaiseClick(F.ug2)
                Assert.Equal(1, F.ug3.Rows.Count)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' 2026: after E1 is clicked over, E2 is found by typing its code in the name box and Enter moves it to
    ' the list to process, which from 2019 on has no control-number column.
    <Fact>
    Public Sub W2EmployeeFoundByNameMovesToTheListWithEnter()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E1", "20260130", 30000D)
        AddPayroll("E2", "20260130", 20000D)
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesW2)("W2")
                F.ComboBox1.Text = "2026"
                F.ub14.PerformClick()
                Assert.True(WaitFor(Function() F.ug2.Rows.Count = 2, 5), "the year's employees were not listed")
                F.ug2.ActiveRow = F.ug2.Rows(0)
                RaiseClick(F.ug2)
                F.tbNombre.Text = "E2"
                Raise(F.tbNombre, GetType(Control), "OnKeyUp", New KeyEventArgs(Keys.D2))
                Raise(F.tbNombre, GetType(Control), "OnKeyUp", New KeyEventArgs(Keys.Enter))
                Assert.Equal({"E1", "E2"}, F.ug3.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(R) CStr(R.Cells(0).Value)).ToArray())
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' 2026: "Exportar a Excel" (ub20) fills the current SURI workbook layout, the one 2025 uses, where the
    ' Social Security tax withheld is column AT and the Medicare wages column AU (the 2020 layout has them
    ' in AP and AQ).
    ' Above the wage base the tax withheld is capped at 2026's maximum, 11,439.00.
    <Fact>
    Public Sub ExcelW2For2026UsesTheCurrentWorkbookLayout()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260130", 30000D)
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E2", "20260130", 200000D)
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen, "SugerimosRevisarPlanillas=FirstButton", "FinExpExcel=FirstButton")
            Try
                Dim F = OpenW2("2026", 2)
                Dim Xlsx As String = WriteFromPanel(F, F.ub20, "ExcelExport", "2026", "W2-TALLER PRUEBA INC-2026.xlsx")
                Assert.True(IO.File.Exists(Xlsx), "no workbook; messages: " & String.Join(" | ", Seen))
                Dim Row = SheetRows(Xlsx, "Empleados")(0)
                Assert.Equal("581000001", Row("B"))
                Assert.Equal("1860", Row("AT"))
                Assert.Equal("30000", Row("AU"))
                Assert.Equal("11439", SheetRows(Xlsx, "Empleados")(1)("AT"))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Opens the W-2 screen from the ribbon on the year and moves its employees, as many as given, from
    ''' ug2 to ug3 by clicking each.
    ''' </summary>
    Private Shared Function OpenW2(year As String, employees As Integer) As ContribucionesW2
        Variables.AnoDefault = ""
        Dim F = OpenFromRibbon(Of ContribucionesW2)("W2")
        Assert.NotNull(F)
        F.ComboBox1.Text = year
        F.ub14.PerformClick()
        Assert.True(WaitFor(Function() F.ug2.Rows.Count = employees, 5), "the year's employees were not listed")
        For R As Integer = 0 To employees - 1
            F.ug2.ActiveRow = F.ug2.Rows(R)
            RaiseClick(F.ug2)
        Next
        Return F
    End Function

    ''' <summary>
    ''' One output written as the user writes it: the button opens the employer panel, which is filled in
    ''' (fill then changes what it needs), the earlier file is deleted and ub27 is clicked; ub27 sits on
    ''' that panel, which PerformClick does not reach here, so the click is raised as a mouse click
    ''' raises it. Returns the file's path, Udir\folder\TALLER PRUEBA INC\year\file.
    ''' </summary>
    Private Shared Function WriteFromPanel(F As ContribucionesW2, button As Infragistics.Win.Misc.UltraButton, folder As String, year As String, file As String, Optional fill As Action = Nothing) As String
        button.PerformClick()
        FillEmployerPanel(F)
        If fill IsNot Nothing Then fill()
        Dim Output As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), folder, "TALLER PRUEBA INC", year, file)
        If IO.File.Exists(Output) Then IO.File.Delete(Output)
        RaiseClick(F.ub27)
        Return Output
    End Function

    ''' <summary>The employer panel's fields the EFW2 file and the SURI workbook need, as the user types them.</summary>
    Private Shared Sub FillEmployerPanel(F As ContribucionesW2)
        F.mNumPat.Text = "660123456"
        F.tbPin.Text = "12345678"
        F.tbName.Text = "TALLER PRUEBA INC"
        F.tbDir1.Text = "CALLE 1"
        F.tbCiudad.Text = "SAN JUAN"
        F.tbPais.Text = "PR"
        F.mZipcode.Text = "00901"
        F.tbPers.Text = "ANA RIVERA"
        F.tbEmail.Text = "taller@example.com"
        F.mPerTel.Text = "7875551234"
    End Sub

    ''' <summary>The named sheet's rows from 16 on (column letter → shown text), read with ClosedXML from the output folder.</summary>
    Private Shared Function SheetRows(path As String, sheet As String) As List(Of Dictionary(Of String, String))
        Dim Book As Object = OpenWorkbook(path)
        Try
            Dim R As New SortedDictionary(Of Integer, Dictionary(Of String, String))
            For Each Cell As Object In Book.Worksheet(sheet).CellsUsed()
                Dim Row As Integer = CInt(Cell.Address.RowNumber)
                If Row < 16 Then Continue For
                If Not R.ContainsKey(Row) Then R(Row) = New Dictionary(Of String, String)
                R(Row)(CStr(Cell.Address.ColumnLetter)) = CStr(Cell.GetFormattedString())
            Next
            Return R.Values.ToList()
        Finally
            Book.Dispose()
        End Try
    End Function

End Class
