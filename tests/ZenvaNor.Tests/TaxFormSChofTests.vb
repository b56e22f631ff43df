Imports ZenvaNor

' The quarterly chauffeur insurance return: toolSeguroChoferil opens ContribucionesSChof, a quarter button
' counts the insured weeks from the chauffeurs' deductions, writes the quarter's Excel file for the
' portal, and ub1 prints the return to AimPr\AimPR.pdf.
Public Class TaxFormSChofTests

    <Fact>
    Public Sub QuarterReturnCountsTheInsuredWeeksAndPrintsThem()
        NewTaxCompany()
        AddEmployee("C1", "RAUL", "SOTO", "581000021", chofer:=1)
        AddEmployee("C2", "IVAN", "RIOS", "581000022", chofer:=1)
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        ' Four weekly payrolls of C1 at 0.50 a week, two biweekly ones of C2 at 1.00: 8 weeks.
        For Each D In {"20260702", "20260709", "20260716", "20260723"}
            AddPayroll("C1", D, 600D, segChof:=0.5D)
        Next
        AddPayroll("C2", "20260814", 1200D, segChof:=1D)
        AddPayroll("C2", "20260828", 1200D, segChof:=1D)
        AddPayroll("E1", "20260828", 1500D)
        AddPayroll("C1", "20261002", 600D, segChof:=0.5D)

        Dim Seen As New List(Of String)
        ' The export's closing notice is expected.
        Using NoteMessages(Seen, "FinExpExcel=FirstButton")
            Try
                Dim F = OpenFromRibbon(Of ContribucionesSChof)("toolSeguroChoferil")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                ' The quarter's file of an earlier run (same employer name) is taken away first.
                Dim Xls As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "ExcelSegChof", "TALLER PRUEBA INC", "2026", "SegChof-TALLER PRUEBA INC-2026-Trim3." & Variables.ExcelExt)
                If IO.File.Exists(Xls) Then IO.File.Delete(Xls)
                F.ComboBox1.Text = "2026"
                F.rbT3.PerformClick()
                Assert.Equal(8D, CDec(F.un01.Value))
                Assert.Equal(12.8D, CDec(F.un02.Value))
                Assert.True(IO.File.Exists(Xls), "no Excel file " & Xls)

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 12.8D))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub
    ' The quarter's text file for the portal (SetDirParaMagneticoSC): one line per chauffeur, each with
    ' the employer number and name, the chauffeur's fields, his own weeks (capped at 14), the quarter and
    ' the year. C1 pays 1.00 in eight weeks (16, capped to 14), C2 0.50 in four (4).
    <Fact>
    Public Sub QuarterTextFileHasOneLinePerChauffeurWithHisCappedWeeks()
        NewTaxCompany()
        AddEmployee("C1", "RAUL", "SOTO", "581000021", chofer:=1)
        AddEmployee("C2", "IVAN", "RIOS", "581000022", chofer:=1)
        For Each D In {"20260702", "20260709", "20260716", "20260723", "20260730", "20260806", "20260813", "20260820"}
            AddPayroll("C1", D, 600D, segChof:=1D)
        Next
        For Each D In {"20260702", "20260709", "20260716", "20260723"}
            AddPayroll("C2", D, 600D, segChof:=0.5D)
        Next
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen, "FinExpExcel=FirstButton", "FinExpRegular=FirstButton")
            Try
                Dim F = OpenFromRibbon(Of ContribucionesSChof)("toolSeguroChoferil")
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                Dim Txt As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "SegChof-Magnetico", "TALLER PRUEBA INC", "2026", "SegChof_TALLER PRUEBA INC.txt")
                Dim Xls As String = IO.Path.Combine(IO.Path.GetDirectoryName(Txt).Replace("SegChof-Magnetico", "ExcelSegChof"), "SegChof-TALLER PRUEBA INC-2026-Trim3." & Variables.ExcelExt)
                For Each Old In {Txt, Xls}
                    If IO.File.Exists(Old) Then IO.File.Delete(Old)
                Next
                F.ComboBox1.Text = "2026"
                F.rbT3.PerformClick()
                GetType(ContribucionesSChof).GetMethod("SetDirParaMagneticoSC", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, Nothing)
                Dim Head As String = "7654321" & "TALLER PRUEBA INC".PadRight(75)
                Dim Lines As String() = IO.File.ReadAllLines(Txt)
                Assert.Equal(2, Lines.Length)
                Assert.Equal(Head & "581000021" & "RAUL".PadRight(30) & " " & "SOTO".PadRight(30) & "".PadRight(30) & "LC1".PadRight(7) & "14" & "3" & "2026", Lines(0))
                Assert.Equal(Head & "581000022" & "IVAN".PadRight(30) & " " & "RIOS".PadRight(30) & "".PadRight(30) & "LC2".PadRight(7) & "04" & "3" & "2026", Lines(1))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' A chauffeur with no licence on file (NULL, as a converted company's rows can hold) stops the quarter's
    ' Excel export with the error's message, and the progress window and the chauffeur's reader are
    ' released rather than left open; the same for the quarter's text file, which is closed again.
    <Fact>
    Public Sub QuarterExportsStoppedByARowReleaseWhatTheyOpened()
        NewTaxCompany()
        AddEmployee("C1", "RAUL", "SOTO", "581000021", chofer:=1)
        Exec("UPDATE `" & TaxDb & "`.Empleados SET Licencia=NULL WHERE Codigo='C1'")
        AddPayroll("C1", "20260702", 600D, segChof:=0.5D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of ContribucionesSChof)("toolSeguroChoferil")
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                Dim Xls As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "ExcelSegChof", "TALLER PRUEBA INC", "2026", "SegChof-TALLER PRUEBA INC-2026-Trim3." & Variables.ExcelExt)
                If IO.File.Exists(Xls) Then IO.File.Delete(Xls)
                F.ComboBox1.Text = "2026"
                Dim Thrown = Record.Exception(Sub() F.rbT3.PerformClick())
                Assert.False(Global.ZenvaNor.My.MyProject.Forms.ProcessDialog.Visible, "the progress window stayed open")
                Dim Rd = CType(GetType(ContribucionesSChof).GetField("rd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), MySqlConnector.MySqlDataReader)
                Assert.True(Rd.IsClosed, "the reader and its connection stayed open")
                Assert.Null(Thrown)
                Assert.Single(Seen)
                Assert.False(IO.File.Exists(Xls))

                Dim Txt As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "SegChof-Magnetico", "TALLER PRUEBA INC", "2026", "SegChof_TALLER PRUEBA INC.txt")
                If IO.File.Exists(Txt) Then IO.File.Delete(Txt)
                Thrown = Record.Exception(Sub() GetType(ContribucionesSChof).GetMethod("SetDirParaMagneticoSC", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, Nothing))
                Assert.False(Global.ZenvaNor.My.MyProject.Forms.ProcessDialog.Visible, "the progress window stayed open")
                IO.File.Open(Txt, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
                Assert.Null(Thrown)
                Assert.Equal(2, Seen.Count)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
