Imports ZenvaNor

' The annual 940-PR (federal unemployment): tool940PRFUTA opens Contribuciones940, which computes the
' latest payroll year on opening; ub1 prints it to AimPr\AimPR.pdf.
Public Class TaxForm940Tests

    <Fact>
    Public Sub AnnualReturnComputesTheYearsFutaWagesAndTaxAndPrintsThem()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                ' With employees but no payroll yet, the form opens with no year to show.
                Dim F0 = OpenFromRibbon(Of Contribuciones940)("tool940PRFUTA")
                Assert.NotNull(F0)
                Assert.True(WaitFor(Function() Not F0.Timer1.Enabled, 10), "the 940 did not finish opening")
                Application.DoEvents()
                Assert.Equal(0, F0.ComboBox1.Items.Count)
                F0.Dispose()

                ' E1 passes the 7,000 unemployment base in the second quarter; E2 is paid in the third.
                AddPayroll("E1", "20260115", 5000D)
                AddPayroll("E1", "20260415", 4000D, sujDS:=2000D)
                AddPayroll("E2", "20260715", 1500D)
                AddPayroll("E2", "20251215", 3000D)
                Dim F = OpenFromRibbon(Of Contribuciones940)("tool940PRFUTA")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                Assert.Equal("2026", F.ComboBox1.Text)
                Dim Pagos As Decimal = SumNominas("TotalPagos", "20260101", "20261231")
                Dim Base As Decimal = SumNominas("TotSujDS", "20260101", "20261231")
                Assert.Equal(Pagos, CDec(F.un12.Value))
                Assert.Equal(Pagos - Base, CDec(F.un13.Value))
                Assert.Equal(Base, CDec(F.un14.Value))
                ' 0.6 % of each quarter's taxable wages: 30.00, 12.00, 9.00, 0.00 and 51.00 in all.
                Assert.Equal({30D, 12D, 9D, 0D}, {CDec(F.un17.Value), CDec(F.un18.Value), CDec(F.un19.Value), CDec(F.un20.Value)})
                Assert.Equal(Math.Round(Base * 0.006D, 2), CDec(F.un21.Value))
                Assert.Equal(CDec(F.un21.Value), CDec(F.un15.Value))

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, Pagos))
                Assert.True(Printed(Pdf, Base))
                Assert.True(Printed(Pdf, 51D))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
