Imports System.Reflection
Imports ZenvaNor

' The annual totals report: toolTotalesAnuales opens Informes (FlagM 4), ub2 fills the grid with each
' employee's totals for the chosen years, ub3 prints it to AimPr\AimPR.pdf and ub6 exports it to
' Udir\ExcelInformes\<employer>\<year>\InfAnualNom.xlsx (read back with ClosedXML), every grid column under
' its own heading. The payroll run's report ("Mostrar Nóminas") keeps its totals however often it is shown.
Public Class ReportTests

    <Fact>
    Public Sub AnnualTotalsReportShowsPrintsAndExportsEachEmployeesTotals()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E1", "20260109", 1000D, incTax:=50D)
        AddPayroll("E1", "20260605", 1234.56D, incTax:=61.2D)
        AddPayroll("E2", "20260320", 777.77D, incTax:=12.5D)
        AddPayroll("E2", "20251219", 5000D, incTax:=300D)
        Exec("UPDATE `" & TaxDb & "`.Nominas SET GastosReemb=12.34 WHERE CodigoNM='E1' AND FechaNM='20260109'")

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen, "FinExpExcel=FirstButton")
            Try
                Dim F = OpenFromRibbon(Of Informes)("toolTotalesAnuales")
                Assert.NotNull(F)
                F.ComboBox2.Text = "2026"
                F.ComboBox3.Text = "2026"
                F.ub2.PerformClick()
                Assert.Equal(2, F.UltraGrid1.Rows.Count)

                ClearPrintOutput()
                F.ub3.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 2234.56D), "E1's pay is not printed")
                Assert.True(Printed(Pdf, 111.2D), "E1's income tax is not printed")
                Assert.True(Printed(Pdf, 777.77D), "E2's pay is not printed")
                Assert.False(Printed(Pdf, 5000D), "a payroll of another year is printed")

                Dim Xls As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "ExcelInformes", "TALLER PRUEBA INC", Variables.AnoInUse, "InfAnualNom." & Variables.ExcelExt)
                If IO.File.Exists(Xls) Then IO.File.Delete(Xls)
                F.ub6.PerformClick()
                Assert.True(IO.File.Exists(Xls), "no Excel file " & Xls)
                Dim Sheet As List(Of String()) = SheetRows(Xls)
                Dim Heads As String() = Sheet(0)
                Assert.Equal({"Nombre Empleado", "Año", "T.PagTri", "T.Prop", "Total Pagos", "T.SS Ret", "T.Medic", "T.SS/Med", "T.IncTx", "T.Incap", "T.SChof", "T.Otros", "T.PagNoTr", "T.Gas Reemb", ""}, Heads)
                Dim Ana As String() = Sheet.Single(Function(R) R(0) = "Ana Perez")
                Assert.Equal("2234.56", Ana(Array.IndexOf(Heads, "Total Pagos")))
                Assert.Equal("111.2", Ana(Array.IndexOf(Heads, "T.IncTx")))
                Assert.Equal("12.34", Ana(Array.IndexOf(Heads, "T.Gas Reemb")))
                Assert.Equal("777.77", Sheet.Single(Function(R) R(0) = "Jose Diaz")(Array.IndexOf(Heads, "Total Pagos")))
                ' Opening the saved file in the desktop's viewer is the one step Mono cannot do here
                ' (Process.Start of a document fails with "Access denied"); the file is the job's result.
                Assert.Empty(Seen.Where(Function(m) m <> "Access denied"))
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ''' <summary>The used rows of the workbook's first sheet, columns A to O as invariant text, read with ClosedXML (in the output folder).</summary>
    Private Shared Function SheetRows(path As String) As List(Of String())
        Dim Book As Object = OpenWorkbook(path)
        Try
            Dim Rows As New SortedDictionary(Of Integer, String())
            For Each Cell As Object In Book.Worksheet(1).CellsUsed()
                Dim R As Integer = CInt(Cell.Address.RowNumber)
                If Not Rows.ContainsKey(R) Then Rows(R) = Enumerable.Repeat("", 15).ToArray()
                Rows(R)(CInt(Cell.Address.ColumnNumber) - 1) = Convert.ToString(Cell.Value, Globalization.CultureInfo.InvariantCulture)
            Next
            Return Rows.Values.ToList()
        Finally
            Book.Dispose()
        End Try
    End Function

    ' Report 1 (withholdings) with totals (cb1) and report 3 (cheques) of the run: the "Total" and "Gran Total"
    ' of non-taxable pay (P.No trb) stay the 25.00 of A1's line when the reports are shown again. Both lines
    ' withhold (A1 82.34 on 40 h x 15.00 and 2 h x 22.50, A2 107.67 on its salary), and the group's "Total Ret" adds
    ' them. In report 2 (hours) the Gran Total of plain-hours pay (Tot Senc) is the 600.00, not all of A1's 645.00.
    <Fact>
    Public Sub PayrollReportTotalsOfNonTaxablePayStayTheSumOfTheLines()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Dim Seen As New List(Of String)
        Dim Shown As New List(Of Decimal)
        Dim Withheld As New List(Of Decimal)
        Dim PlainHours As Decimal
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                EnterLine(F, "A1", Sub()
                                       F.unHrsS0.Value = 40D
                                       F.unTH3.Value = 22.5D
                                       F.unHrsM0.Value = 2D
                                       F.unPNT1.Value = 25D
                                   End Sub)
                EnterLine(F, "A2", Sub() F.unDonativos.Value = 5D)
                F.Close()
                Dim M As NominasMostrar = PayRibbon(Of NominasMostrar)("toolMostrarNomina")
                GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(M, {EventArgs.Empty})
                M.cb1.Checked = True
                M.ListBox1.SelectedIndex = 0
                Dim ClickDate = Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(M.ListBox1, {EventArgs.Empty})
                Dim NoTrib = Function(Label As String) CDec(CType(M.UltraGrid1.DataSource, DataTable).Select("[Código Empleado]='" & Label & "'").Single()("P.No trb"))
                ClickDate()
                M.ComboBox1.SelectedIndex = 1
                ClickDate()
                Shown.Add(NoTrib("Total")) : Shown.Add(NoTrib("Gran Total"))
                For Each Label In {"Total", "Gran Total"}
                    Withheld.Add(CDec(CType(M.UltraGrid1.DataSource, DataTable).Select("[Código Empleado]='" & Label & "'").Single()("Total Ret")))
                Next
                M.ComboBox1.SelectedIndex = 2
                ClickDate()
                PlainHours = CDec(CType(M.UltraGrid1.DataSource, DataTable).Select("[Código Empleado]='Gran Total'").Single()("Tot Senc"))
                M.ComboBox1.SelectedIndex = 3
                ClickDate()
                Shown.Add(NoTrib("Gran Total"))
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.Equal({25D, 25D, 25D}, Shown)
        Assert.Equal({190.01D, 190.01D}, Withheld)
        Assert.Equal(600D, PlainHours)
    End Sub

End Class
