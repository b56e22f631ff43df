Imports System.Reflection
Imports ZenvaNor

' The data audit: clicking the ribbon's "Auditoría" tab opens Auditoria, which lists for the newest
' year the employees paid both as regular and as agricultural workers, and ub3 hands the list over as a
' workbook (read back here with ClosedXML).
Public Class AuditTests

    <Fact>
    Public Sub MixedWagesAreListedAndExportedToExcel()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' E1 is mostly regular but got one agricultural payroll this year; E2 is regular only.
        AddPayroll("E1", "20260109", 1000D)
        AddPayroll("E1", "20260116", 1000D)
        AddPayroll("E1", "20260123", 1000.25D)
        AddPayroll("E1", "20260130", 500D, agricola:=1)
        AddPayroll("E2", "20260109", 800D)

        Dim Seen As New List(Of String)
        Dim Started As Date = Date.Now.AddSeconds(-1)
        Using NoteMessages(Seen)
            Try
                ClickRibbonTab("Auditoría")
                Dim F = Global.ZenvaNor.My.MyProject.Forms.MdiMain.MdiChildren.OfType(Of Auditoria)().LastOrDefault()
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.UltraGrid1.Rows.Count > 0 OrElse Seen.Count > 0, 10), "no rows")
                Assert.Equal("2026", F.ComboBox1.Text)
                Dim T = CType(GetType(Auditoria).GetField("dataTable", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), DataTable)
                Assert.Equal(1, T.Rows.Count)
                Assert.Equal("E1", T.Rows(0)("Empleado"))
                Assert.Equal(3, T.Rows(0)("PostingsRegulares"))
                Assert.Equal(1, T.Rows(0)("PostingsAgricolas"))
                Assert.Equal(3000.25D, T.Rows(0)("Regulares"))
                Assert.Equal(500D, T.Rows(0)("Agricolas"))
                Assert.Equal("Regular", T.Rows(0)("Clasificacion"))
                Assert.Equal("Revisar postings agrícolas", T.Rows(0)("Observacion"))
                Assert.Equal("Activo", T.Rows(0)("Estado"))

                F.ub3.PerformClick()
                Dim Book As String = IO.Directory.GetFiles(IO.Path.GetTempPath(), "Excel-*.xlsx").
                    Where(Function(P) IO.File.GetLastWriteTime(P) >= Started).OrderByDescending(Function(P) IO.File.GetLastWriteTime(P)).FirstOrDefault()
                Assert.True(Book IsNot Nothing, "no workbook; messages: " & String.Join(" | ", Seen))
                Dim Cells = SheetCells(Book)
                Assert.Equal("TALLER PRUEBA INC", Cells("A1"))
                Assert.Equal("Año: 2026", Cells("A3"))
                Assert.Equal("E1", Cells("A6"))
                Assert.Equal("3", Cells("B6"))
                Assert.Equal("1", Cells("C6"))
                Assert.Equal("3000.25", Cells("D6"))
                Assert.Equal("500", Cells("E6"))
                Assert.Equal("Regular", Cells("F6"))
                Assert.False(Cells.ContainsKey("A7"))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ''' <summary>Starts the main window as OpenFromRibbon does and clicks the ribbon's tab with this caption, as the user does.</summary>
    Private Shared Sub ClickRibbonTab(caption As String)
        Dim M As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
        If Not M.Visible Then
            RemoveHandler M.Disposed, AddressOf M.MDIMain_Disposed
            M.Show()
            Application.DoEvents()
            WaitFor(Function() Variables.ExcelExt <> "", 5)
        End If
        Variables.AppDir = ProgramDir()
        Assert.Equal(TaxDb, Variables.UCom)
        Dim Manager = GetType(MdiMain).GetProperty("ToolbarStrip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(M)
        Dim View = Manager.GetType().GetField("View", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Manager)
        Dim Buttons = CType(View.GetType().GetField("_tabButtons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(View), IDictionary)
        For Each K As Object In Buttons.Keys
            If CStr(K.Caption) = caption Then CType(Buttons(K), ToolStripItem).PerformClick()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>The first sheet's used cells (address → value text), read with ClosedXML from the output folder.</summary>
    Private Shared Function SheetCells(path As String) As Dictionary(Of String, String)
        Dim Book As Object = OpenWorkbook(path)
        Try
            Dim R As New Dictionary(Of String, String)
            For Each Cell As Object In Book.Worksheet(1).CellsUsed()
                R(CStr(Cell.Address.ToString())) = Convert.ToString(Cell.Value, Globalization.CultureInfo.InvariantCulture)
            Next
            Return R
        Finally
            Book.Dispose()
        End Try
    End Function

End Class
