Imports ZenvaNor

' The quarterly 499 R-1B (Puerto Rico income tax withheld): tool499R1 opens ContribucionesInTx, a quarter
' button sums the quarter's pay and withholding per month, and ub1 prints it to AimPr\AimPR.pdf.
Public Class TaxFormInTxTests

    <Fact>
    Public Sub QuarterReturnSumsTheWithholdingPerMonthAndPrintsIt()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        AddPayroll("E1", "20260410", 1500D, incTax:=95.2D)
        AddPayroll("E2", "20260410", 1100D, incTax:=40.1D)
        AddPayroll("E1", "20260522", 1500D, incTax:=95.2D)
        AddPayroll("E2", "20260630", 1250D, incTax:=61.05D)
        AddPayroll("E1", "20260701", 9000D, incTax:=900D)

        Dim Seen As New List(Of String)
        ' The reminder to rebuild the payroll bases first is answered No.
        Using NoteMessages(Seen, "CorrerRecons=SecondButton")
            Try
                Dim F = OpenFromRibbon(Of ContribucionesInTx)("tool499R1")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                F.ComboBox1.Text = "2026"
                F.rbT2.PerformClick()
                Assert.Equal(SumNominas("TotalPagos", "20260401", "20260630"), CDec(F.un40.Value))
                Assert.Equal(291.55D, CDec(F.un42.Value))
                Assert.Equal({135.3D, 95.2D, 61.05D}, {CDec(F.un20.Value), CDec(F.un23.Value), CDec(F.un26.Value)})
                Assert.Equal(CDec(F.un42.Value), CDec(F.un29.Value))

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 291.55D))
                Assert.True(Printed(Pdf, CDec(F.un40.Value)))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' A company made in CrearEditarComp has no industry stored (CodigoInd ''): the user picks the industry
    ' group (ComboBox2) and its class (ComboBox3), which are saved, and the return prints.
    <Fact>
    Public Sub ReturnPrintsForACompanyWithNoIndustryStoredYet()
        NewTaxCompany()
        Exec("UPDATE `" & TaxDb & "`.SysData SET CodigoInd='', CodigoCla=''")
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260410", 1500D, incTax:=95.2D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen, "CorrerRecons=SecondButton")
            Try
                Dim F = OpenFromRibbon(Of ContribucionesInTx)("tool499R1")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0 AndAlso Not F.Timer1.Enabled, 10), "the year was not loaded")
                F.ComboBox1.Text = "2026"
                F.rbT2.PerformClick()
                Assert.Equal("", F.ComboBox3.Text)
                F.ComboBox2.SelectedIndex = 5
                DropDownClosed(F.ComboBox2)
                F.ComboBox3.DroppedDown = False
                DropDownClosed(F.ComboBox3)
                Assert.Equal("5", CStr(Scalar("SELECT CodigoInd FROM `" & TaxDb & "`.SysData")))

                ClearPrintOutput()
                F.ub1.PerformClick()
                Dim Pdf As String = PrintedText()
                Assert.True(Pdf <> "", "no PDF; messages: " & String.Join(" | ", Seen))
                Assert.True(Printed(Pdf, 95.2D))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

    ' The user closing a combo's list.
    Private Shared Sub DropDownClosed(C As ComboBox)
        GetType(ComboBox).GetMethod("OnDropDownClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
    End Sub

End Class
