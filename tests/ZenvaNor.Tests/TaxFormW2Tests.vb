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
        Using NoteMessages(Seen, "SugerimosRevisarPlanillas=FirstButton")
            Try
                Variables.AnoDefault = ""
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "1\n")
                Dim F = OpenFromRibbon(Of ContribucionesW2)("W2")
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "2\n")
                Assert.NotNull(F)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "3\n")
                F.ComboBox1.Text = "2026"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "4\n")
                F.ub14.PerformClick()
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "5\n")
                Assert.True(WaitFor(Function() F.ug2.Rows.Count = 2, 5), "the year's employees were not listed")
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "6\n")
                Dim ClickGrid = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                For R As Integer = 0 To 1
                    F.ug2.ActiveRow = F.ug2.Rows(R)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "7\n")
                    ClickGrid.Invoke(F.ug2, New Object() {EventArgs.Empty})
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "8\n")
                Next
                Assert.Equal(2, F.ug3.Rows.Count)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "9\n")

                F.ub29.PerformClick()
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "10\n")
                F.mNumPat.Text = "660123456"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "11\n")
                F.tbPin.Text = "12345678"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "12\n")
                F.tbName.Text = "TALLER PRUEBA INC"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "13\n")
                F.tbDir1.Text = "CALLE 1"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "14\n")
                F.tbCiudad.Text = "SAN JUAN"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "15\n")
                F.tbPais.Text = "PR"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "16\n")
                F.mZipcode.Text = "00901"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "17\n")
                F.tbPers.Text = "ANA RIVERA"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "18\n")
                F.tbEmail.Text = "taller@example.com"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "19\n")
                F.mPerTel.Text = "7875551234"
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "20\n")
                Dim Txt As String = IO.Path.Combine(Variables.Udir.Replace("\"c, IO.Path.DirectorySeparatorChar), "W2-Magnetico", "TALLER PRUEBA INC", "2026", "W2_TALLER PRUEBA INC.txt")
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "21\n")
                If IO.File.Exists(Txt) Then IO.File.Delete(Txt)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "22\n")
                ' ub27 sits on the employer panel, which PerformClick does not reach here: the click is raised as a mouse click raises it.
                ClickGrid.Invoke(F.ub27, New Object() {EventArgs.Empty})
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "23\n")
                Assert.True(IO.File.Exists(Txt), "no W-2 file; messages: " & String.Join(" | ", Seen) & " errors: " & String.Join(" | ", F.ListBox4.Items.Cast(Of Object)()) & " " & F.Panel4.Visible & F.Panel5.Visible & Variables.answer & F.ub27.Enabled & F.ub27.Visible & "[" & F.mNumPat.Text & "][" & F.mPerTel.Text & "][" & F.mZipcode.Text & "]" & Variables.valz1 & " w2info=" & CStr(Scalar("SELECT COUNT(*) FROM `" & TaxDb & "`.W2Info")) & " msg=" & Variables.MsgId & " udir=" & Variables.Udir)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "24\n")
                Dim Rw = IO.File.ReadAllLines(Txt).Where(Function(L) L.StartsWith("RW")).ToList()
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "25\n")
                Assert.Equal(2, Rw.Count)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "26\n")
                Dim E1 = Rw.Single(Function(L) L.Contains("581000001"))
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "27\n")
                Dim E2 = Rw.Single(Function(L) L.Contains("581000002"))
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "28\n")
                ' Social Security wages stop at the maximum; Medicare wages do not.
                Assert.Contains("00018450000", E1)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "29\n")
                Assert.Contains("00020000000", E1)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "30\n")
                Assert.Contains("00003000055", E2)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "31\n")
                Assert.Empty(Seen)
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "32\n")
            Finally
                CloseProgram()
                IO.File.AppendAllText("/tmp/t-tax-w2.log", "33\n")
            End Try
        End Using
    End Sub

End Class
