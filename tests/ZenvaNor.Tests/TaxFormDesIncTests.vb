Imports ZenvaNor

' The quarterly unemployment and disability return: toolDesemIncapacidad opens ContribucionesDesInc, a
' quarter button sums the quarter's bases and applies the rates, and ub1 prints it to AimPr\AimPR.pdf.
Public Class TaxFormDesIncTests

    <Fact>
    Public Sub QuarterReturnAppliesTheRatesToTheCappedBasesAndPrintsIt()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' E1's unemployment base stops at 7,000 and the disability base at 9,000.
        AddPayroll("E1", "20260115", 6000D)
        AddPayroll("E1", "20260215", 4000D, sujDS:=1000D, sujIc:=3000D)
        AddPayroll("E2", "20260316", 2000D)
        AddPayroll("E2", "20260401", 2500D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Dim F = OpenFromRibbon(Of ContribucionesDesInc)("toolDesemIncapacidad")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                F.ComboBox1.Text = "2026"
                F.rbT1.PerformClick()
                Assert.Equal(12000D, CDec(F.un01.Value))
                Assert.Equal(9000D, CDec(F.un02.Value))
                Assert.Equal(11000D, CDec(F.unb1.Value))
                ' Unemployment 4.40 % and the special contribution 1.00 % (the defaults), disability 0.3 %.
                Assert.Equal(396D, CDec(F.un03.Value))
                Assert.Equal(90D, CDec(F.un04.Value))
                Assert.Equal(0.3D, CDec(F.un10.Value))
                Assert.Equal(33D, CDec(F.unb3.Value))

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 9000D))
                Assert.True(Printed(Pdf, 396D))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
