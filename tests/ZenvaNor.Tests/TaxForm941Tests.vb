Imports ZenvaNor

' The quarterly 941-PR: the ribbon's tool941PR opens Contribuciones941, the year comes from the payrolls,
' a quarter button computes the return from Nominas and ub1 prints it to AimPr\AimPR.pdf.
Public Class TaxForm941Tests

    <Fact>
    Public Sub QuarterReturnComputesAndPrintsTheQuartersWagesAndTaxes()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' The first quarter of 2026 on three pay dates, one with tips; a payroll either side of it.
        AddPayroll("E1", "20260109", 1000D)
        AddPayroll("E2", "20260109", 850.5D)
        AddPayroll("E1", "20260213", 1000D, propinas:=120D)
        AddPayroll("E2", "20260313", 900.25D)
        AddPayroll("E1", "20251231", 5000D)
        AddPayroll("E2", "20260403", 7000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.flg941 = 0
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones941)("tool941PR")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0, 10), "the year list was not filled")
                Assert.Equal("2026", F.ComboBox1.Text)
                F.rbT1.PerformClick()
                Dim Ss As Decimal = SumNominas("TotSujSS", "20260101", "20260331")
                Dim Tips As Decimal = SumNominas("Propinas", "20260101", "20260331")
                Dim Med As Decimal = SumNominas("TotSujMR", "20260101", "20260331")
                Assert.Equal(3750.75D - 120D, CDec(F.un18.Value))
                Assert.Equal(Ss - Tips, CDec(F.un18.Value))
                Assert.Equal(Tips, CDec(F.un19.Value))
                Assert.Equal(Med, CDec(F.un20.Value))
                Assert.Equal("2", F.tbNumEmp.Text)

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, Ss - Tips))
                Assert.True(Printed(Pdf, Med))
                ' Line 5: Social Security at 12.4 % (employer and employee), Medicare at 2.9 %.
                Assert.Equal(Math.Round((Ss - Tips) * 0.124D, 2), CDec(F.un24.Value))
                Assert.Equal(Math.Round(Tips * 0.124D, 2), CDec(F.un25.Value))
                Assert.Equal(Math.Round(Med * 0.029D, 2), CDec(F.un26.Value))
                Assert.Equal(CDec(F.un24.Value) + CDec(F.un25.Value) + CDec(F.un26.Value), CDec(F.un27.Value))
                Assert.True(Printed(Pdf, CDec(F.un24.Value)))
                Assert.True(Printed(Pdf, CDec(F.un27.Value)))

                ' The quarter's row is saved already; choosing the specialist (rbE2) and then editing an
                ' amount saves that choice too.
                F.rbE2.Checked = True
                GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.un49, {New KeyEventArgs(Keys.D0)})
                Assert.Equal("1", CStr(Scalar("SELECT p9Esp FROM `" & TaxDb & "`.F941PR WHERE p9TrmAno='12026'")))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
