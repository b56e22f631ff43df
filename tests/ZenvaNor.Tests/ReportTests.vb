Imports System.Reflection
Imports ZenvaNor

' The annual totals report: toolTotalesAnuales opens Informes (FlagM 4), ub2 fills the grid with each
' employee's totals for the chosen years, ub3 prints it to AimPr\AimPR.pdf and ub6 exports it to
' Udir\ExcelInformes\<employer>\<year>\InfAnualNom.xlsx (read back with ClosedXML).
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
                Dim Cells As String = SheetText(Xls)
                Assert.Contains("2234.56", Cells)
                Assert.Contains("777.77", Cells)
                ' Opening the saved file in the desktop's viewer is the one step Mono cannot do here
                ' (Process.Start of a document fails with "Access denied"); the file is the job's result.
                Assert.Empty(Seen.Where(Function(m) m <> "Access denied"))
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ''' <summary>Every non-empty cell of the workbook's first sheet, read with ClosedXML (in the output folder).</summary>
    Private Shared Function SheetText(path As String) As String
        Dim Asm = Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClosedXML.dll"))
        Dim Book As Object = Activator.CreateInstance(Asm.GetType("ClosedXML.Excel.XLWorkbook"), New Object() {path})
        Try
            Dim Texts As New List(Of String)
            For Each Cell As Object In Book.Worksheet(1).CellsUsed()
                Texts.Add(CStr(Cell.GetFormattedString()) & "|" & Convert.ToString(Cell.Value, Globalization.CultureInfo.InvariantCulture))
            Next
            Return String.Join(" ", Texts)
        Finally
            Book.Dispose()
        End Try
    End Function

End Class
