Imports System.Reflection
Imports ZenvaNor

' The W-2 (499R-2/W-2PR) electronic file: the ribbon's W2 opens ContribucionesW2, the year lists the year's
' employees in ug2, a click moves each to ug3, ub29 checks them and opens the employer panel, and ub27
' writes the EFW2 text file Udir\W2-Magnetico\<employer>\<year>\W2_<employer>.txt (RA/RE, one RW per
' employee with the Social Security wages capped at the year's maximum, RT/RF).
Public Class TaxFormW2Tests

    <Fact>
    Public Sub ElectronicW2FileHoldsEachEmployeesWagesWithTheSocialSecurityCap()
        NewTaxCompany()
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddEmployee("E2", "JOSE", "DIAZ", "581000002")
        ' E1 earns more than the 2026 Social Security maximum (184,500).
        AddPayroll("E1", "20260130", 100000D)
        AddPayroll("E1", "20260630", 100000D, sujSS:=84500D)
        AddPayroll("E2", "20260315", 30000.55D)

        Dim Seen As New List(Of String)
        ' The reminder to review the returns first and the closing notice are expected.
        Using NoteMessages(Seen, "SugerimosRevisarPlanillas=FirstButton", "FinExpRegular=FirstButton")
            Try
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of ContribucionesW2)("W2")
                Assert.NotNull(F)
                F.ComboBox1.Text = "2026"
                F.ub14.PerformClick()
                Assert.True(WaitFor(Function() F.ug2.Rows.Count = 2, 5), "the year's employees were not listed")
                Dim RaiseClick = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                For R As Integer = 0 To 1
                    F.ug2.ActiveRow = F.ug2.Rows(R)
                    RaiseClick.Invoke(F.ug2, New Object() {EventArgs.Empty})
                Next
                Assert.Equal(2, F.ug3.Rows.Count)

                F.ub29.PerformClick()
                F.mNumPat.Text = "660123456"
                F.tbPin.Text = "12345678"
                F.tbName.Text = "TALLER PRUEBA INC"
                F.tbDir1.Text = "CALLE 1"
                F.tbCiudad.Text = "SAN JUAN"
                F.tbPais.Text = "PR"
                F.mZipcode.Text = "00901"
                F.tbPers.Text = "ANA RIVERA"
                F.tbEmail.Text = "taller@example.com"
                F.mPerTel.Text = "7875551234"
                Dim Txt As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "W2-Magnetico", "TALLER PRUEBA INC", "2026", "W2_TALLER PRUEBA INC.txt")
                If IO.File.Exists(Txt) Then IO.File.Delete(Txt)
                ' ub27 sits on the employer panel, which PerformClick does not reach here: the click is raised as a mouse click raises it.
                RaiseClick.Invoke(F.ub27, New Object() {EventArgs.Empty})
                Assert.True(IO.File.Exists(Txt), "no W-2 file; messages: " & String.Join(" | ", Seen) & " " & String.Join(" | ", F.ListBox4.Items.Cast(Of Object)()))
                Dim Rw = IO.File.ReadAllLines(Txt).Where(Function(L) L.StartsWith("RW")).ToList()
                Assert.Equal(2, Rw.Count)
                Dim E1 = Rw.Single(Function(L) L.Contains("581000001"))
                Dim E2 = Rw.Single(Function(L) L.Contains("581000002"))
                ' Social Security wages stop at the maximum; Medicare wages do not.
                Assert.Contains("00018450000", E1)
                Assert.Contains("00020000000", E1)
                Assert.Contains("00003000055", E2)
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
