Imports ZenvaNor

' Print buttons that name their job to Imprimir (FormToPrint) and open it: the 940, 941 and 943 returns'
' "Print" (ub15, shown on the e-file panel once a return is filed), the 940's "Imprimir Instrucciones" (ub5,
' hidden in the form's layout) and the QuickBooks export's list of employee names missing in QuickBooks
' (ub2). Imprimir's ub1 (screen) runs the job, which writes AimPr\AimPR.pdf.
Public Class ImprimirKeysTests

    <Fact>
    Public Sub EachPrintButtonWritesWhatItNames()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddEmployee("A1", "PEDRO", "CRUZ", "581000011", agricola:=1)
        AddPayroll("E1", "20260116", 4321D)
        AddPayroll("E2", "20260116", 1234.5D)
        AddPayroll("A1", "20260220", 2345.6D, agricola:=1)
        Exec("UPDATE `" & TaxDb & "`.SysData SET CuentaBco='BANCO UNO'")
        Exec("INSERT INTO `" & TaxDb & "`.OtraInfo (NombreComp) VALUES ('TALLER PRUEBA INC')")
        ' QuickBooks (the InQB stand-in's file) knows the company, its bank and Ana Perez only.
        Dim QbFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "qb-" & Guid.NewGuid().ToString("N") & ".jsonl")
        IO.File.WriteAllLines(QbFile, {"{""Type"":""Company"",""CompanyName"":""Taller Prueba Inc""}",
                                       "{""Type"":""Account"",""AccountName"":""BANCO UNO"",""AccountType"":""Bank""}",
                                       "{""Type"":""OtherName"",""Name"":""ANA PEREZ""}"})
        Dim Before As String = Environment.GetEnvironmentVariable("INQB_DATA")
        Environment.SetEnvironmentVariable("INQB_DATA", QbFile)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F40 = OpenFromRibbon(Of Contribuciones940)("tool940PRFUTA")
                Assert.True(WaitFor(Function() F40.ComboBox1.Items.Count > 0 AndAlso Not F40.Timer1.Enabled, 10), "the 940 year was not loaded")
                Dim Pdf As String = PrintThrough(F40.ub15, True)
                Assert.True(CDec(F40.un12.Value) > 0 AndAlso Printed(Pdf, CDec(F40.un12.Value)), "940: " & String.Join(" | ", Seen))
                ' The instructions are the shipped template as it is: one page, nothing drawn on it.
                Assert.Equal(vbFormFeed, PrintThrough(F40.ub5, True))

                Variables.flg941 = 0
                Dim F41 = OpenFromRibbon(Of Contribuciones941)("tool941PR")
                Assert.True(WaitFor(Function() F41.ComboBox1.Items.Count > 0, 10), "the 941 year list was not filled")
                F41.rbT1.PerformClick()
                Assert.True(Printed(PrintThrough(F41.ub15, True), 4321D + 1234.5D), "941: " & String.Join(" | ", Seen))

                Dim F43 = OpenFromRibbon(Of Contribuciones943)("tool943PR")
                Assert.True(WaitFor(Function() F43.ComboBox1.Items.Count > 0 AndAlso Not F43.Timer1.Enabled, 10), "the 943 year was not loaded")
                Assert.True(Printed(PrintThrough(F43.ub15, True), 2345.6D), "943: " & String.Join(" | ", Seen))

                ' The export stops at the employee names QuickBooks lacks and offers to print them.
                Dim Q = OpenFromRibbon(Of ExportarQBW)("toolCorrerQuickbooks")
                GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Q, {EventArgs.Empty})
                Q.ListBox1.SelectedIndex = Q.ListBox1.Items.IndexOf("01/16/2026")
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Q.ListBox1, {EventArgs.Empty})
                Q.ub1.PerformClick()
                Assert.Equal("Imprimir", Q.ub2.Text)
                Pdf = PrintThrough(Q.ub2)
                Assert.Contains("Jose Diaz", Pdf)
                Assert.DoesNotContain("Ana Perez", Pdf)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
                Environment.SetEnvironmentVariable("INQB_DATA", Before)
                IO.File.Delete(QbFile)
            End Try
        End Using
    End Sub

    ' Clicks the button (its Click raised directly when the form does not show it now), answers Imprimir
    ' with its ub1 and returns the text of the PDF written.
    Private Shared Function PrintThrough(button As Control, Optional notShown As Boolean = False) As String
        ClearPrintOutput()
        Using Answer(Of Imprimir)("ub1")
            If notShown Then
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            Else
                CType(button, Button).PerformClick()
            End If
        End Using
        Return PrintedText()
    End Function

End Class
