Imports ZenvaNor

' Cheques and pay stubs of a payroll run ("CKs y Comp", ribbon toolImprimirChequeNomina): the run's
' lines drawn on the cheque and stub layouts into AimPr\AimPR.pdf, and the cheque numbers saved.
Public Class ChequeTests

    ' The cheque layout (CkConf) and the stub layout (ComprobanteConf) as the configuration screen
    ' saves them: the employee's name, the cheque number and the amount; the stub's deductions and net.
    ' A1's cheque is 492.54 and A2's 687.33 (see PayrollTests); numbering starts at 1001.
    ' The stub also has the whole address and the comment of non-taxable payment 1 (the employee's
    ' NomPagNoTrib1, saved on the line as ComPagNTri1).
    <Fact>
    Public Sub ChequesAndStubsOfTheRunAreDrawnWithTheLinesAmounts()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("UPDATE `" & PayDb & "`.Empleados SET Dire1='CALLE SOL 10', Dire2='APT 3', Ciudad='MAYAGUEZ', ZipCode='00680', NomPagNoTrib1='BONO TRANSPORTE' WHERE Codigo='A1'")
        For Each Ln As Object() In {New Object() {20, 300, "Num Ck"}, New Object() {80, 40, "Nombre Empleado  - - - - - - - -"}, New Object() {80, 290, "100,000.cn"}}
            Exec("INSERT INTO `" & PayDb & "`.CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) VALUES (@t, @l, @n, 1)", "@t", Ln(0), "@l", Ln(1), "@n", Ln(2))
        Next
        For Each Ln As Object() In {New Object() {24, 5, "Nombre Empleado"}, New Object() {124, 190, "Total Deducciones"}, New Object() {150, 190, "Total Neto"},
                                    New Object() {40, 5, "DireccionToda"}, New Object() {100, 5, "Comentario Pago NO Tb1"}}
            Exec("INSERT INTO `" & PayDb & "`.ComprobanteConf (comTPos, comLPos, comNomCampo) VALUES (@t, @l, @n)", "@t", Ln(0), "@l", Ln(1), "@n", Ln(2))
        Next
        Dim Pdf As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AimPr", "AimPR.pdf")
        Dim Seen As New List(Of String)
        Dim Cheques, Stubs As String
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Compdata.ImpCkOComp = False
                Dim P As ImprimirCkComp = PayRibbon(Of ImprimirCkComp)("toolImprimirChequeNomina")
                Assert.NotNull(P)
                Raise(P, GetType(Form), "OnActivated")
                Assert.Equal("01/09/2026", CStr(P.ListBox1.Items(0)))
                P.ListBox2.SelectedIndex = 0
                P.ListBox3.SelectedIndex = P.ListBox3.Items.Count - 1
                RaiseClick(P.ListBox3)
                P.mNumCk.Text = "1001"
                If IO.File.Exists(Pdf) Then IO.File.Delete(Pdf)
                P.ub1.PerformClick()
                Cheques = PdfText(Pdf)
                P.ub3.PerformClick()
                IO.File.Delete(Pdf)
                P.ub1.PerformClick()
                Stubs = PdfText(Pdf)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.Contains("EMPA1 RIVERA", Cheques)
        Assert.Contains("EMPA2 RIVERA", Cheques)
        Assert.Contains("492.54", Cheques)
        Assert.Contains("687.33", Cheques)
        Assert.Contains("1001", Cheques)
        Assert.Contains("1002", Cheques)
        Assert.Equal("1001", CStr(Scalar("SELECT NumeroCheque FROM `" & PayDb & "`.Nominas WHERE CodigoNM='A1'")))
        Assert.Equal("1002", CStr(Scalar("SELECT NumeroCheque FROM `" & PayDb & "`.Nominas WHERE CodigoNM='A2'")))
        Assert.Contains("Total Deducciones-$107.46", Stubs)
        Assert.Contains("Total Neto--------$492.54", Stubs)
        Assert.Contains("Total Deducciones-$112.67", Stubs)
        Assert.Contains("Total Neto--------$687.33", Stubs)
        ' The stub's address is printed line by line from the field's left edge (printed as one block,
        ' its second line began with a space).
        Dim Lines As String() = Stubs.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(L) L.TrimEnd()).ToArray()
        Dim Street As Integer = Array.IndexOf(Lines, "CALLE SOL 10")
        Assert.True(Street >= 0, Stubs)
        Assert.Equal({"CALLE SOL 10", "APT 3", "MAYAGUEZ PR 00680"}, Lines.Skip(Street).Take(3).ToArray())
        Assert.Contains("BONO TRANSPORTE", Stubs)
    End Sub

    ' The whole address (DireccionToda) is one text of three lines: street, second line, town state zip.
    ' A2 is taken off the employee list after the run: his cheque prints with no address, not A1's.
    <Fact>
    Public Sub ChequeAddressIsPrintedOnThreeLines()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("UPDATE `" & PayDb & "`.Empleados SET Dire1='CALLE SOL 10', Dire2='APT 3', Ciudad='MAYAGUEZ', ZipCode='00680' WHERE Codigo='A1'")
        Exec("INSERT INTO `" & PayDb & "`.CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) VALUES (120, 40, 'DireccionToda', 1)")
        Dim Pdf As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AimPr", "AimPR.pdf")
        Dim Seen As New List(Of String)
        Dim Cheques As String
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Exec("DELETE FROM `" & PayDb & "`.Empleados WHERE Codigo='A2'")
                Compdata.ImpCkOComp = False
                Dim P As ImprimirCkComp = PayRibbon(Of ImprimirCkComp)("toolImprimirChequeNomina")
                Raise(P, GetType(Form), "OnActivated")
                P.ListBox2.SelectedIndex = 0
                P.ListBox3.SelectedIndex = P.ListBox3.Items.Count - 1
                RaiseClick(P.ListBox3)
                P.mNumCk.Text = "1001"
                If IO.File.Exists(Pdf) Then IO.File.Delete(Pdf)
                P.ub1.PerformClick()
                Cheques = PdfText(Pdf)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Dim Lines As String() = Cheques.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(L) L.Trim()).ToArray()
        Dim Street As Integer = Array.IndexOf(Lines, "CALLE SOL 10")
        Assert.True(Street >= 0, Cheques)
        Assert.Equal({"CALLE SOL 10", "APT 3", "MAYAGUEZ PR 00680"}, Lines.Skip(Street).Take(3).ToArray())
        Assert.Equal(1, Lines.Count(Function(L) L = "CALLE SOL 10"))
    End Sub

    ' An older run picked (its date and its second employee) stays picked when the screen is activated
    ' again, as when a message or the PDF viewer closes: the date did go back to the newest run and the
    ' range was emptied. So does a department picked as the filter (it went back to the first one).
    <Fact>
    Public Sub PickedDateAndRangeStayWhenTheScreenIsActivatedAgain()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("UPDATE `" & PayDb & "`.Empleados SET Departamento=IF(Codigo='A1', 'TALLER', 'VENTAS')")
        For Each D As String In {"20260102", "20260109"}
            Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, Nombre, ApellidoPat, DepartamentoNM, TotalPagos) SELECT Codigo, @f, Nombre, ApellidoPat, Departamento, 500 FROM `" & PayDb & "`.Empleados", "@f", D)
        Next
        Dim Older As Integer = CInt(Scalar("SELECT pID FROM `" & PayDb & "`.Nominas WHERE CodigoNM='A2' AND FechaNM='20260102'"))
        Dim Seen As New List(Of String)
        Dim Saved As SByte = Compdata.ImpDebI
        Try
            Using Msg = PayMessages(Seen)
                Compdata.ImpCkOComp = False
                Dim P As ImprimirCkComp = PayRibbon(Of ImprimirCkComp)("toolImprimirChequeNomina")
                Raise(P, GetType(Form), "OnActivated")
                Assert.Equal("01/09/2026", CStr(P.ListBox1.SelectedItem))
                P.ListBox1.SelectedIndex = 1
                RaiseClick(P.ListBox1)
                P.ListBox2.SelectedIndex = 1
                P.ListBox3.SelectedIndex = 1
                RaiseClick(P.ListBox3)
                Raise(P, GetType(Form), "OnActivated")
                Assert.Equal("01/02/2026", CStr(P.ListBox1.SelectedItem))
                Assert.Equal("01022026", P.mbFecha.Text)
                Assert.Equal("20260102", Variables.valor8)
                Assert.Equal(1, P.ListBox2.SelectedIndex)
                Assert.Equal(1, P.ListBox3.SelectedIndex)
                Assert.Equal({Older}, Variables.CkCompTPrn.ToArray())
                P.rbd2.Checked = True
                RaiseClick(P.rbd2)
                P.ListBox4.SelectedItem = "VENTAS"
                RaiseClick(P.ListBox4)
                P.ListBox2.SelectedIndex = 0
                P.ListBox3.SelectedIndex = 0
                RaiseClick(P.ListBox3)
                Raise(P, GetType(Form), "OnActivated")
                Assert.Equal("VENTAS", CStr(P.ListBox4.SelectedItem))
                Assert.Equal("01/02/2026", CStr(P.ListBox1.SelectedItem))
                Assert.Equal({Older}, Variables.CkCompTPrn.ToArray())
            End Using
        Finally
            Compdata.ImpDebI = Saved
            FilesDef.CompdataXmlSaveNormal()
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
    End Sub

End Class
