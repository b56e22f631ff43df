Imports System.ComponentModel
Imports System.Reflection
Imports ZenvaNor

' The register of tax deposits: the ribbon's toolPagosMenTriAn opens ContribucionesPagMen, the year list
' comes from the payrolls, a form (941/944) and a quarter are picked, deposit lines are typed, ub4 saves
' them to PagosPlanillas and ub5 prints the year's deposits of that form to AimPr\AimPR.pdf.
Public Class MonthlyPaymentTests

    ''' <summary>Leaving the amount box, as tabbing out of it does (its Validating sums the lines).</summary>
    Private Shared Sub Validate(box As Control)
        GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New CancelEventArgs()})
    End Sub

    <Fact>
    Public Sub DepositsOfAQuarterAreSavedAndPrinted()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20250110", 1000D)
        AddPayroll("E1", "20260109", 1000D)
        Exec("INSERT INTO `" & TaxDb & "`.BankNames (BankName) VALUES ('BANCO UNO'), ('COOP DOS')")

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesPagMen)("toolPagosMenTriAn")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count = 2, 10), "the year list was not filled")
                Assert.Equal("2026", F.ComboBox1.Text)
                F.rbT1.PerformClick()
                F.rb1.PerformClick()
                Assert.True(F.Panel1.Enabled)

                F.mFec01.Text = "02152026" : F.cb01.Text = "ENERO" : F.tbNB01.Text = "BANCO UNO" : F.tbCk01.Text = "1001"
                F.un01.Value = 1234.56D : Validate(F.un01)
                F.mFec02.Text = "03132026" : F.cb02.Text = "FEBRERO" : F.tbNB02.Text = "COOP DOS" : F.tbCk02.Text = "1002"
                F.un02.Value = 765.44D : Validate(F.un02)
                ' Tabbing into a filled bank box (caret at its start) leaves its bank; only typed letters complete it.
                F.tbNB02.SelectionStart = 0
                Raise(F.tbNB02, GetType(Control), "OnKeyUp", New KeyEventArgs(Keys.Tab))
                Assert.Equal("COOP DOS", F.tbNB02.Text)
                Assert.Equal(2000D, CDec(F.un17.Value))

                F.ub4.PerformClick()
                Assert.Equal({"PagosSalvados"}, Seen.ToArray())
                Seen.Clear()
                Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM `" & TaxDb & "`.PagosPlanillas WHERE Forma='1' AND Ano='2026' AND Trim='1'")))
                Assert.Equal(2000D, CDec(Scalar("SELECT SUM(Cantidad) FROM `" & TaxDb & "`.PagosPlanillas WHERE Forma='1' AND Ano='2026'")))
                Assert.Equal("20260215", CStr(Scalar("SELECT FechaPago FROM `" & TaxDb & "`.PagosPlanillas WHERE CkNumero='1001'")))
                Assert.Equal("COOP DOS", CStr(Scalar("SELECT Banco FROM `" & TaxDb & "`.PagosPlanillas WHERE CkNumero='1002'")))
                ' Another quarter shows no lines; going back to the first brings the saved ones again.
                F.rb2.PerformClick()
                Assert.Equal(0D, CDec(F.un17.Value))
                F.rb1.PerformClick()
                Assert.Equal("02152026", F.mFec01.Text)
                Assert.Equal("1002", F.tbCk02.Text)
                Assert.Equal(2000D, CDec(F.un17.Value))

                ClearPrintOutput()
                F.ub5.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 1234.56D))
                Assert.True(Printed(Pdf, 765.44D))
                Assert.True(Printed(Pdf, 2000D))
                Assert.Contains("BANCO UNO", Pdf)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub IncompleteLineOrWrongMonthIsRefusedAndNothingSaved()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260109", 1000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesPagMen)("toolPagosMenTriAn")
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count = 1, 10), "the year list was not filled")
                F.rbT1.PerformClick()
                F.rb1.PerformClick()

                ' A deposit without the bank it went through.
                F.mFec01.Text = "02152026" : F.cb01.Text = "ENERO" : F.tbCk01.Text = "1001"
                F.un01.Value = 500D : Validate(F.un01)
                F.ub4.PerformClick()
                Assert.Equal({"FaltaInfoUnaLinea"}, Seen.ToArray())
                Seen.Clear()

                ' The month it covers is not one of the months.
                F.tbNB01.Text = "BANCO UNO" : F.cb01.Text = "ENE"
                F.ub4.PerformClick()
                Assert.Equal({"MalElMes"}, Seen.ToArray())
                Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM `" & TaxDb & "`.PagosPlanillas")))
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
