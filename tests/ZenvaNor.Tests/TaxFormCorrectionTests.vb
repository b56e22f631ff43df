Imports System.Reflection
Imports ZenvaNor

' The corrections 941-X, 943-X and 944-X: the ribbon opens each form, the year (and quarter) comes
' from the payrolls, a corrected amount typed in a C box is worked out against the payroll amount
' (difference and tax), and ub2 prints the form to AimPr\AimPR.pdf.
Public Class TaxFormCorrectionTests

    ''' <summary>Types nothing but raises the box's KeyUp, as a keystroke in it does.</summary>
    Private Shared Sub KeyUpIn(box As Control)
        ' OnKeyUp is protected on Control, so reflection calls it on the box. That raises the
        ' box's KeyUp handlers as a real key release would; Keys.D0 is only the key code passed
        ' along.
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.D0)})
    End Sub

    <Fact>
    Public Sub Correction941XWorksOutTheDifferenceAndPrintsIt()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' For the first quarter: 2,000 + 1,500 = 3,500 in wages, 100 of it tips. The 9,000 paid on
        ' 20260403 belongs to the second quarter.
        AddPayroll("E1", "20260109", 2000D)
        AddPayroll("E2", "20260213", 1500D, propinas:=100D)
        AddPayroll("E1", "20260403", 9000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones941X)("941-X (PR)")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0, 10), "the year list was not filled")
                Assert.Equal("2026", F.ComboBox1.Text)
                ' rbT1 chooses the first quarter, and the figures below are computed for it.
                F.rbT1.PerformClick()
                ' Line 1: Social Security wages without tips; line 5: Medicare wages of the quarter only.
                Assert.Equal(3400D, CDec(F.un01.Value))
                Assert.Equal(3500D, CDec(F.un05.Value))

                ' The return first filed showed 1,000 less Medicare wages (the form works in whole dollars).
                F.unC05.Value = 2500D
                KeyUpIn(F.unC05)
                ' Worked: 3,500 − 2,500 = 1,000 as the difference.
                Assert.Equal(1000D, CDec(F.unD05.Value))
                ' The tax on the difference is rounded to whole dollars, with no cents.
                Assert.Equal(Math.Round(1000D * Variables.pMedPat, 0), CDec(F.unE05.Value))
                Assert.True(CDec(F.unE05.Value) > 0)
                Assert.Equal(CDec(F.unE05.Value), CDec(F.unE14a.Value))

                ' The date is entered as bare digits, 03152026. The print must leave it exactly as
                ' typed.
                F.mFecError.Text = "03152026"
                ClearPrintOutput()
                F.ub2.PerformClick()
                ' The date the errors were found is the one the user entered.
                Assert.Equal("03152026", F.mFecError.Text)
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 3500D))
                Assert.True(Printed(Pdf, 2500D))
                Assert.True(Printed(Pdf, 1000D))
                Assert.True(Printed(Pdf, CDec(F.unE05.Value)))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Correction943XTakesTheAgriculturalWagesAndPrintsTheDifference()
        NewTaxCompany()
        AddEmployee("A1", "PEDRO", "CRUZ", "581000011", agricola:=1)
        AddEmployee("A2", "LUIS", "VEGA", "581000012", agricola:=1)
        AddPayroll("A1", "20260116", 3000D, agricola:=1)
        AddPayroll("A2", "20260710", 2000D, agricola:=1)
        ' 2026 holds 3,000 + 2,000 = 5,000. The 7,000 of 2025 makes a second year in the list.
        AddPayroll("A1", "20251219", 7000D, agricola:=1)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones943X)("943-X (PR)")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not Variables.FlagStart, 10), "the year list was not filled")
                ' The user picks the year to correct.
                F.ComboBox1.SelectedIndex = 1
                ' Going to index 1 and back to 0 changes the selection twice, as a user picking
                ' the year would. The year must end on 2026.
                F.ComboBox1.SelectedIndex = 0
                Assert.Equal("2026", F.ComboBox1.Text)
                ' Lines 1 and 2: the year's Social Security and Medicare wages of the farm workers.
                Assert.Equal(SumNominas("TotSujSA", "20260101", "20261231"), CDec(F.un01.Value))
                Assert.Equal(5000D, CDec(F.un01.Value))
                Assert.Equal(SumNominas("TotSujMA", "20260101", "20261231"), CDec(F.un02.Value))

                F.unC01.Value = 4000D
                KeyUpIn(F.unC01)
                ' Worked: 5,000 − 4,000 = 1,000. Its tax uses pSSoPat, rounded to whole dollars.
                Assert.Equal(1000D, CDec(F.unD01.Value))
                Assert.Equal(Math.Round(1000D * Variables.pSSoPat, 0), CDec(F.unE01.Value))
                Assert.True(CDec(F.unE01.Value) > 0)

                F.mFecError.Text = "03152026"
                ClearPrintOutput()
                F.ub2.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 5000D))
                Assert.True(Printed(Pdf, 4000D))
                Assert.True(Printed(Pdf, 1000D))
                Assert.True(Printed(Pdf, CDec(F.unE01.Value)))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Correction944XKeepsTheDateEnteredAndPrintsTheDifference()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20250110", 2500.5D)
        AddPayroll("E1", "20251205", 1499.5D)
        ' 2025 holds 2,500.50 + 1,499.50 = 4,000. The 2024 payroll of 900 is another year.
        AddPayroll("E1", "20241206", 900D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones944X)("944-X (PR)")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not Variables.FlagStart, 10), "the year list was not filled")
                F.ComboBox1.SelectedIndex = 1
                F.ComboBox1.SelectedIndex = 0
                ' Index 0 after the two changes must be 2025, the latest payroll year.
                Assert.Equal("2025", F.ComboBox1.Text)
                Assert.Equal(4000D, CDec(F.un01.Value))
                Assert.Equal(4000D, CDec(F.un03.Value))
                Assert.Equal(4000D, CDec(F.un05.Value))

                ' The Social Security wages first reported were 3,250.25.
                F.unC03.Value = 3250.25D
                F.unC05.Value = 4000D
                KeyUpIn(F.unC03)
                ' Worked: 4,000 − 3,250.25 = 749.75.
                Assert.Equal(749.75D, CDec(F.unD03.Value))
                ' Here the tax is rounded to cents, unlike the whole dollars expected in the 941-X
                ' and 943-X tests.
                Assert.Equal(Math.Round(749.75D * Variables.pSSoPat, 2), CDec(F.unE03.Value))
                Assert.Equal(CDec(F.unE03.Value), CDec(F.unE12.Value))

                F.mFecError.Text = "03152026"
                ClearPrintOutput()
                F.ub2.PerformClick()
                ' The date the errors were found is the one the user entered.
                Assert.Equal("03152026", F.mFecError.Text)
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 4000D))
                Assert.True(Printed(Pdf, 3250.25D))
                Assert.True(Printed(Pdf, 749.75D))
                Assert.True(Printed(Pdf, CDec(F.unE03.Value)))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Correction943XIsNotPrintedWithoutTheDateOrWithoutAChange()
        NewTaxCompany()
        AddEmployee("A1", "PEDRO", "CRUZ", "581000011", agricola:=1)
        AddPayroll("A1", "20260116", 3000D, agricola:=1)
        AddPayroll("A1", "20251219", 700D, agricola:=1)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones943X)("943-X (PR)")
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not Variables.FlagStart, 10), "the year list was not filled")
                F.ComboBox1.SelectedIndex = 1
                F.ComboBox1.SelectedIndex = 0
                Assert.Equal(3000D, CDec(F.un01.Value))
                F.unC01.Value = 2000D
                KeyUpIn(F.unC01)

                ClearPrintOutput()
                F.mFecError.Text = ""
                F.ub2.PerformClick()
                ' With an empty date, the print stops at FaltaFechaCor. Seen is then cleared so
                ' the next check sees only the next message.
                Assert.Equal({"FaltaFechaCor"}, Seen.ToArray())
                Seen.Clear()

                ' Every corrected amount the same as the one first reported: nothing to correct.
                F.mFecError.Text = "03152026"
                ' All three corrected amounts are made equal to the payroll amounts, which leaves
                ' zero to correct.
                F.unC01.Value = F.un01.Value : F.unC02.Value = F.un02.Value : F.unC03.Value = F.un03.Value
                KeyUpIn(F.unC01)
                Assert.Equal(0D, CDec(F.unE12.Value))
                F.ub2.PerformClick()
                ' A zero correction raises NoHayCantLinea21, and no PDF is written.
                Assert.Equal({"NoHayCantLinea21"}, Seen.ToArray())
                Assert.Equal("", PrintedText())
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' Each edit of a corrected amount is stored as it is made: the first one inserts the quarter's
    ' row, every later one updates it, also after the quarter is chosen again, and another quarter
    ' gets its own row.
    <Fact>
    Public Sub Correction941XSavesEveryEditOfEachQuarter()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260109", 2000D)
        AddPayroll("E1", "20260403", 9000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones941X)("941-X (PR)")
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0, 10), "the year list was not filled")
                ' The quarter's row is found by pAno, built as the quarter digit followed by the
                ' year: "12026" for quarter 1 and "22026" for quarter 2.
                Dim Saved = Function(q As String) CDec(Scalar("SELECT p12b FROM `" & TaxDb & "`.F941X WHERE pAno=@q", "@q", q))
                F.rbT1.PerformClick()
                For Each V In {1500D, 1600D, 1700D}
                    F.unC05.Value = V
                    KeyUpIn(F.unC05)
                    ' Each edit must already be in the table right after its key release.
                    Assert.Equal(V, Saved("12026"))
                Next
                F.rbT2.PerformClick()
                F.unC05.Value = 8000D
                KeyUpIn(F.unC05)
                Assert.Equal(8000D, Saved("22026"))
                ' Choosing quarter 1 again reloads its last stored amount, 1,700, into unC05.
                F.rbT1.PerformClick()
                Assert.Equal(1700D, CDec(F.unC05.Value))
                F.unC05.Value = 1800D
                KeyUpIn(F.unC05)
                Assert.Equal(1800D, Saved("12026"))
                ' Editing quarter 1 again leaves the quarter 2 row at 8,000.
                Assert.Equal(8000D, Saved("22026"))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' A year after 2026 prints on the current form (the 2026 one), as its instructions do.
    <Fact>
    Public Sub Correction941XOfALaterYearPrintsTheCurrentForm()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        ' The only payroll is in 2027, so 2027 is the year the form opens on.
        AddPayroll("E1", "20270108", 3000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones941X)("941-X (PR)")
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0, 10), "the year list was not filled")
                Assert.Equal("2027", F.ComboBox1.Text)
                F.rbT1.PerformClick()
                F.unC05.Value = 2500D
                KeyUpIn(F.unC05)
                ' The date typed here is earlier than the 2027 payroll.
                F.mFecError.Text = "03152026"
                ClearPrintOutput()
                F.ub2.PerformClick()
                Assert.True(PrintedText() <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                ' Although the year is 2027, the file chosen for the print is "Forma_941x-sp.pdf".
                Assert.Equal("Forma_941x-sp.pdf", Variables.FileToOpen)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
