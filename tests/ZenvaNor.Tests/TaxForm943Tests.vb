Imports ZenvaNor

' The annual 943-PR (agricultural employees): tool943PR opens Contribuciones943, which computes the latest
' payroll year on opening from the agricultural bases; ub01 prints it to AimPr\AimPR.pdf.
Public Class TaxForm943Tests

    <Fact>
    Public Sub AgriculturalReturnComputesTheYearsFarmWagesAndTaxesAndPrintsThem()
        NewTaxCompany()
        AddEmployee("A1", "PEDRO", "CRUZ", "581000011", agricola:=1)
        AddEmployee("A2", "LUIS", "VEGA", "581000012", agricola:=1)
        AddPayroll("A1", "20260220", 2000D, agricola:=1)
        AddPayroll("A2", "20260220", 1800.4D, agricola:=1)
        AddPayroll("A1", "20260612", 2100D, agricola:=1)
        AddPayroll("A2", "20251212", 900D, agricola:=1)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones943)("tool943PR")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                Assert.Equal("2026", F.ComboBox1.Text)
                Dim Ss As Decimal = SumNominas("TotSujSA", "20260101", "20261231")
                Dim Med As Decimal = SumNominas("TotSujMA", "20260101", "20261231")
                Assert.Equal(5900.4D, Ss)
                Assert.Equal(Ss, CDec(F.un28.Value))
                Assert.Equal(Med, CDec(F.un31.Value))
                Assert.Equal(Math.Round(Ss * 0.124D, 2), CDec(F.un30.Value))
                Assert.Equal(Math.Round(Med * 0.029D, 2), CDec(F.un33.Value))
                Assert.Equal(CDec(F.un30.Value) + CDec(F.un33.Value) + CDec(F.un57.Value), CDec(F.un34.Value))

                ClearPrintOutput()
                F.ub01.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, Ss))
                Assert.True(Printed(Pdf, CDec(F.un34.Value)))
                Assert.Empty(Seen)

                ' Deposits past the tax leave an overpayment. Apply to the next return is chosen, and keying in
                ' another deposit keeps that choice.
                F.un01.Value = CDec(F.un34.Value) + 100D : KeyUp(F.un01)
                Assert.Equal(100D, CDec(F.un39.Value))
                F.rbA1.PerformClick()
                F.un02.Value = 5D : KeyUp(F.un02)
                Assert.Equal(105D, CDec(F.un39.Value))
                Assert.True(F.rbA1.Checked)
                Assert.False(F.rbA2.Checked)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' A key released in the box, as typing in it does.
    Private Shared Sub KeyUp(box As Control)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.D5)})
    End Sub

End Class
