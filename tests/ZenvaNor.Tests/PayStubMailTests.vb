Imports System.Reflection
Imports ZenvaNor

' E-mailing pay stubs ("CKs y Comp", ribbon toolImprimirChequeNomina, ub3 to stub mode): ub5 opens the
' e-mail panel for the chosen run, ub6 sends each employee with an e-mail address the stub drawn on the
' stub layout (ComprobanteConf) as a PDF through the SMTP stand-in of stubs/servers (port 8725), and
' lists the employees without an address (ListBox5, Panel6).
Public Class PayStubMailTests

    <Fact>
    Public Sub StubsAreMailedToEmployeesWithAnAddressAndTheOthersListed()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Dim Address As String = "a1." & NewId() & "@empleado.example"
        Dim Second As String = "a2." & NewId() & "@empleado.example"
        Exec("UPDATE `" & PayDb & "`.Empleados SET Email=@e WHERE Codigo='A1'", "@e", Address)
        For Each Ln As Object() In {New Object() {24, 5, "Nombre Empleado"}, New Object() {150, 190, "Total Neto"}}
            Exec("INSERT INTO `" & PayDb & "`.ComprobanteConf (comTPos, comLPos, comNomCampo) VALUES (@t, @l, @n)", "@t", Ln(0), "@l", Ln(1), "@n", Ln(2))
        Next
        Dim Seen As New List(Of String)
        Dim Missing As String()
        Dim Listed As Boolean
        Try
            Using PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Dim P As ImprimirCkComp = PayRibbon(Of ImprimirCkComp)("toolImprimirChequeNomina")
                Assert.NotNull(P)
                P.ub3.PerformClick()
                Assert.True(Compdata.ImpCkOComp)
                GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(P, {EventArgs.Empty})
                Application.DoEvents()
                P.ListBox2.SelectedIndex = 0
                P.ListBox3.SelectedIndex = P.ListBox3.Items.Count - 1
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(P.ListBox3, {EventArgs.Empty})
                Application.DoEvents()
                P.ub5.PerformClick()
                Assert.True(P.Panel5.Visible)
                P.tbEmailFrom.Text = "nomina@taller.example"
                P.tbSubject.Text = "Comprobante " & Address
                P.ub6.PerformClick()
                Missing = P.ListBox5.Items.Cast(Of Object)().Select(Function(O) CStr(O)).ToArray()
                Listed = P.Panel6.Visible
                ' An address typed without "@" for the first employee: the next one still gets his stub.
                Exec("UPDATE `" & PayDb & "`.Empleados SET Email='a1.empleado.example' WHERE Codigo='A1'")
                Exec("UPDATE `" & PayDb & "`.Empleados SET Email=@e WHERE Codigo='A2'", "@e", Second)
                P.ub5.PerformClick()
                P.tbEmailFrom.Text = "nomina@taller.example"
                P.tbSubject.Text = "Comprobante " & Second
                P.ub6.PerformClick()
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.Equal({"A2"}, Missing)
        Assert.True(Listed)
        Dim Mail As String = MailTo(Address)
        Assert.NotNull(Mail)
        Assert.Contains("nomina@taller.example", Mail)
        Dim Stub As String = AttachedPdfText(Mail)
        Assert.Contains("EMPA1 RIVERA", Stub)
        Assert.Contains("492.54", Stub)
        Assert.DoesNotContain("EMPA2", Stub)
        Assert.NotNull(MailTo(Second))
    End Sub

    ''' <summary>The text of the message's PDF attachment (its base64 part decoded, read with pdftotext).</summary>
    Private Shared Function AttachedPdfText(mail As String) As String
        Dim Lines = mail.Replace(vbCrLf, vbLf).Split(ChrW(10))
        Dim At As Integer = Array.FindIndex(Lines, Function(L) L.StartsWith("Content-Type: application/pdf", StringComparison.OrdinalIgnoreCase))
        Assert.True(At >= 0, "no PDF attached")
        Dim Body As Integer = Array.IndexOf(Lines, "", At)
        Dim B64 As String = String.Join("", Lines.Skip(Body + 1).TakeWhile(Function(L) Not L.StartsWith("--")))
        Dim File As String = IO.Path.Combine(IO.Path.GetTempPath(), "stub_" & NewId() & ".pdf")
        IO.File.WriteAllBytes(File, Convert.FromBase64String(B64.Trim()))
        Try
            Return PdfText(File)
        Finally
            IO.File.Delete(File)
        End Try
    End Function

End Class
