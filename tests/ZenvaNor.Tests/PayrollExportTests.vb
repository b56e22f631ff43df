Imports Newtonsoft.Json.Linq
Imports ZenvaNor

' A payroll run sent out of the program: the direct-deposit file for the bank ("Pago Directo") and the
' QuickBooks export ("Interfase P.Externo", here the InQB stand-in's company file named by INQB_DATA).
' The run is the two-employee payroll of PayrollTests: A1 net 492.54, A2 net 687.33.
Public Class PayrollExportTests

    ' One 94-character entry per line: 622 (checking) or 632 (savings), the employee's route and account,
    ' the net in cents; the batch control counts the 2 entries, and it and the file control carry the run's total in cents (117987).
    <Fact>
    Public Sub DirectDepositFileHasOneEntryPerLineAndTheTotalInCents()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("UPDATE `" & PayDb & "`.SysData SET BcoNombre1='BANCO UNO', NumRuta1='21500000', IDCliente='9988'")
        Dim Seen As New List(Of String)
        Dim Lines() As String = Nothing
        Try
            Using Msg = PayMessages(Seen, "SecondButton")
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Dim P As NominasPagoDir = PayRibbon(Of NominasPagoDir)("PagoDirecto")
                Assert.NotNull(P)
                GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(P, {EventArgs.Empty})
                Assert.Equal("01/09/2026", P.Label10.Text)
                Dim Previous As String = (Variables.Udir & "\PagoDirecto\" & SysDatos.sNombrePat & "\2026\TraPagD.nmi").Replace("\"c, IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(Previous) Then IO.File.Delete(Previous)
                P.ub1.PerformClick()
                Dim Fd As String = (CStr(GetType(NominasPagoDir).GetField("FDer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(P)) & "TraPagD.nmi").Replace("\"c, IO.Path.DirectorySeparatorChar)
                Lines = IO.File.ReadAllLines(Fd)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.StartsWith("101 ", Lines(0))
        Assert.StartsWith("5220", Lines(1))
        Assert.StartsWith("622021000021111222333        0000049254", Lines(2))
        Assert.StartsWith("632021000089444555666        0000068733", Lines(3))
        Assert.StartsWith("8220000002", Lines(4))
        Assert.Contains("000000000000000000117987", Lines(4))
        Assert.StartsWith("9000001", Lines(5))
        Assert.Contains("000000000000000000117987", Lines(5))
        Assert.Equal(0, Lines.Length Mod 10)
        Assert.All(Lines, Sub(L) Assert.Equal(94, L.Length))
    End Sub

    ' "Nóminas ya Trasladadas": the older payroll picked in the list is rebuilt (A1's one line of 300.00 on
    ' 01/02/2026, not the newest run's two), effective on the date typed for it (01/15/2026: 260115).
    <Fact>
    Public Sub ReprocessedFileHoldsThePickedPayrollOnTheTypedEffectiveDate()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, TotalNeto) VALUES ('A1', '20260102', 300), ('A1', '20260109', 492.54), ('A2', '20260109', 687.33)")
        Dim Seen As New List(Of String)
        Dim Lines() As String = DirectDepositFile("21500000", Seen, Sub(P)
                                                                       P.ub5.PerformClick()
                                                                       P.ListBox1.SelectedIndex = P.ListBox1.Items.IndexOf("01/02/2026")
                                                                       P.mFechaNYT.Text = "01152026"
                                                                       P.ub8.PerformClick()
                                                                   End Sub)
        Assert.Empty(Seen)
        Assert.Equal("260115", Lines(1).Substring(69, 6))
        Assert.StartsWith("622021000021111222333        0000030000", Lines(2))
        Assert.StartsWith("8220000001", Lines(3))
    End Sub

    ' Twelve entries under a nine-digit bank route: the batch and file controls carry the routes' sum,
    ' 12 x 221500000 = 2658000000, and the run ends without a message.
    <Fact>
    Public Sub DirectDepositFileOfTwelveEntriesCarriesTheRouteSum()
        NewPayrollCompany()
        For I As Integer = 1 To 12
            AddPayEmployee("A" & I, CStr(I), "PDCkOAhorro", "1", "PDRutaCuentaE", "021000021", "PDNumCuentaE", "111222333", "PDOKPreNote", "2")
            Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, TotalNeto) VALUES (@c, '20260109', 100)", "@c", "A" & I)
        Next
        Dim Seen As New List(Of String)
        Dim Lines() As String = DirectDepositFile("221500000", Seen, Sub(P) P.ub1.PerformClick())
        Assert.Empty(Seen)
        Assert.StartsWith("82200000122658000000", Lines(14))
        Assert.StartsWith("9000001000001000000122658000000", Lines(15))
    End Sub

    ' A batch run that waited on employees without pre-notes (Continuar shown) is left with Salir; the
    ' pre-note run then lists A2, who has no direct-deposit data. That list offers no Continuar: the
    ' pre-note file is already closed and there is no batch to go on with.
    <Fact>
    Public Sub PreNoteListAfterABatchWaitOffersNoContinue()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "PDCkOAhorro", "1", "PDRutaCuentaE", "021000021", "PDNumCuentaE", "111222333", "PDOKPreNote", "1")
        AddPayEmployee("A2", "2", "PDOKPreNote", "0")
        Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, TotalNeto) VALUES ('A1', '20260109', 100), ('A2', '20260109', 200)")
        Exec("UPDATE `" & PayDb & "`.SysData SET BcoNombre1='BANCO UNO', NumRuta1='21500000', IDCliente='9988'")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim P As NominasPagoDir = PayRibbon(Of NominasPagoDir)("PagoDirecto")
                Raise(P, GetType(Form), "OnActivated")
                Dim Folder As String = (Variables.Udir & "\PagoDirecto\" & SysDatos.sNombrePat & "\2026\").Replace("\"c, IO.Path.DirectorySeparatorChar)
                For Each Name In {"TraPagD.nmi", "PreNotes.nmi"}
                    If IO.File.Exists(Folder & Name) Then IO.File.Delete(Folder & Name)
                Next
                P.ub1.PerformClick()
                Assert.True(P.Panel5.Visible)
                Assert.True(P.ub10.Visible)
                P.ub13.PerformClick()
                P.ub6.PerformClick()
                P.ub9.PerformClick()
                Assert.True(P.Panel5.Visible)
                Assert.Equal({"A2"}, P.ListBox2.Items.Cast(Of String)().ToArray())
                Assert.False(P.ub10.Visible)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
    End Sub

    ' The same batch wait left with Imprimir (ub14), which closes the file and prints the list on the screen:
    ' Continuar goes too, as nothing is left to go on with.
    <Fact>
    Public Sub PrintedBatchWaitListOffersNoContinue()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "PDCkOAhorro", "1", "PDRutaCuentaE", "021000021", "PDNumCuentaE", "111222333", "PDOKPreNote", "1")
        Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, TotalNeto) VALUES ('A1', '20260109', 100)")
        Exec("UPDATE `" & PayDb & "`.SysData SET BcoNombre1='BANCO UNO', NumRuta1='21500000', IDCliente='9988'")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), Print = WhenShown(Of Imprimir)(Sub(I) I.ub1.PerformClick())
                Dim P As NominasPagoDir = PayRibbon(Of NominasPagoDir)("PagoDirecto")
                Raise(P, GetType(Form), "OnActivated")
                Dim Folder As String = (Variables.Udir & "\PagoDirecto\" & SysDatos.sNombrePat & "\2026\").Replace("\"c, IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(Folder & "TraPagD.nmi") Then IO.File.Delete(Folder & "TraPagD.nmi")
                P.ub1.PerformClick()
                Assert.True(P.ub10.Visible)
                P.ub14.PerformClick()
                Assert.False(P.ub10.Visible)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
    End Sub

    ' A bank name or route typed or pasted with a disallowed character amid it loses just that character,
    ' not the valid ones after it.
    <Fact>
    Public Sub BankDataDropsOnlyTheDisallowedCharacterAmidIt()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, TotalNeto) VALUES ('A1', '20260109', 100)")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim P As NominasPagoDir = PayRibbon(Of NominasPagoDir)("PagoDirecto")
                Raise(P, GetType(Form), "OnActivated")
                P.ub2.PerformClick()
                P.tbRuta.Text = "2150.0000"
                Assert.Equal("21500000", P.tbRuta.Text)
                P.tbNombre.Text = "BANCO & CIA"
                Assert.Equal("BANCO  CIA", P.tbNombre.Text)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
    End Sub

    ' Bank data entered on the screen (the route 21500000, as stored) serves the file made right after it
    ' with the same ten-character "0" route a reopened screen reads: full 94-character lines. Changing
    ' only the bank's name later keeps the stored route as it was entered.
    <Fact>
    Public Sub BankDataEnteredOnTheScreenGivesFullWidthLines()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("INSERT INTO `" & PayDb & "`.Nominas (CodigoNM, FechaNM, TotalNeto) VALUES ('A1', '20260109', 492.54), ('A2', '20260109', 687.33)")
        Dim Seen As New List(Of String)
        Dim Lines() As String
        Try
            Using Msg = PayMessages(Seen)
                Dim P As NominasPagoDir = PayRibbon(Of NominasPagoDir)("PagoDirecto")
                Raise(P, GetType(Form), "OnActivated")
                Dim Previous As String = (Variables.Udir & "\PagoDirecto\" & SysDatos.sNombrePat & "\2026\TraPagD.nmi").Replace("\"c, IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(Previous) Then IO.File.Delete(Previous)
                P.ub1.PerformClick()
                Assert.True(P.Panel2.Visible)
                P.tbNombre.Text = "BANCO UNO"
                P.tbRuta.Text = "21500000"
                P.tbID.Text = "9988"
                P.ub3.PerformClick()
                P.ub1.PerformClick()
                Lines = IO.File.ReadAllLines(Previous)
                P.ub2.PerformClick()
                Assert.Equal("21500000", P.tbRuta.Text)
                P.tbNombre.Text = "BANCO DOS"
                P.ub3.PerformClick()
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.StartsWith("101 0215000001", Lines(0))
        Assert.All(Lines, Sub(L) Assert.Equal(94, L.Length))
        Assert.Equal("21500000", CStr(Scalar("SELECT NumRuta1 FROM `" & PayDb & "`.SysData")))
    End Sub

    ''' <summary>
    ''' The Pago Directo screen opened on the company's payrolls with bank BANCO UNO of the given route,
    ''' act run on it, and the lines of the TraPagD.nmi it wrote; every message shown is noted in seen.
    ''' </summary>
    Private Shared Function DirectDepositFile(route As String, seen As List(Of String), act As Action(Of NominasPagoDir)) As String()
        Exec("UPDATE `" & PayDb & "`.SysData SET BcoNombre1='BANCO UNO', NumRuta1=@r, IDCliente='9988'", "@r", route)
        Try
            Using Msg = PayMessages(seen)
                Dim P As NominasPagoDir = PayRibbon(Of NominasPagoDir)("PagoDirecto")
                Raise(P, GetType(Form), "OnActivated")
                Dim Previous As String = (Variables.Udir & "\PagoDirecto\" & SysDatos.sNombrePat & "\2026\TraPagD.nmi").Replace("\"c, IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(Previous) Then IO.File.Delete(Previous)
                act(P)
                Return IO.File.ReadAllLines(Previous)
            End Using
        Finally
            ClosePayProgram()
        End Try
    End Function

    ' One QuickBooks cheque per line, from the bank account chosen for the company, payable to the
    ' employee for the line's net (A1 492.54 with its 25 loan installment taken off, A2 687.33), and
    ' one journal entry for the run; the exported date is remembered so it is not sent twice.
    <Fact>
    Public Sub QuickBooksExportWritesOneChequePerLineForItsNet()
        Dim Records = ExportToQuickBooks({"BANCO UNO"}, Sub(Q) Assert.Equal("BANCO UNO", Q.ComboBox1.Text))
        Dim Checks = Records.Where(Function(R) CStr(R("Type")) = "Check").ToList()
        Assert.Equal(2, Checks.Count)
        Dim A1 = Checks.Single(Function(R) CStr(R("PayeeName")).ToUpper() = "EMPA1 RIVERA")
        Dim A2 = Checks.Single(Function(R) CStr(R("PayeeName")).ToUpper() = "EMPA2 RIVERA")
        Assert.Equal("BANCO UNO", CStr(A1("AccountName")))
        Assert.Equal(492.54D, CDec(Val(CStr(A1("Expenses")(0)("Amount")))))
        Assert.Equal(687.33D, CDec(Val(CStr(A2("Expenses")(0)("Amount")))))
        Assert.Equal(1, Records.Where(Function(R) CStr(R("Type")) = "JournalEntry").Count())
        Assert.Equal("20260109", CStr(Scalar("SELECT MAX(FechaTrasla) FROM `" & PayDb & "`.OtraInfo")))
    End Sub

    ' The bank account picked in the combo after the date is clicked is the one the cheques are drawn
    ' on and the one kept in SysData; with a posting date typed, the payroll date is what is remembered
    ' as exported, so the next run of that date is warned about.
    <Fact>
    Public Sub QuickBooksExportUsesTheChosenAccountAndRemembersThePayrollDate()
        Dim Records = ExportToQuickBooks({"BANCO UNO", "BANCO DOS"}, Sub(Q)
                                                                    Q.ComboBox1.SelectedItem = "BANCO DOS"
                                                                    Q.mbFecImp.Text = "01122026"
                                                                End Sub)
        Dim Checks = Records.Where(Function(R) CStr(R("Type")) = "Check").ToList()
        Assert.Equal(2, Checks.Count)
        Assert.All(Checks, Sub(R) Assert.Equal("BANCO DOS", CStr(R("AccountName"))))
        Assert.Equal("BANCO DOS", CStr(Scalar("SELECT CuentaBco FROM `" & PayDb & "`.SysData")))
        Assert.Equal("20260109", CStr(Scalar("SELECT MAX(FechaTrasla) FROM `" & PayDb & "`.OtraInfo")))
    End Sub

    ' The run's journal entry sent from "Totales de Nómina" (ok on the run, then Exportar) first makes the
    ' payroll accounts it posts to: Fondo Retiro and Otras Deducciones hold what was withheld from the
    ' employees, so they are made as other current liabilities, not expenses.
    <Fact>
    Public Sub TotalsJournalEntryMakesTheWithholdingAccountsLiabilities()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("INSERT INTO `" & PayDb & "`.OtraInfo (NombreComp) VALUES ('TALLER NOMINA INC')")
        Dim QbFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "qb-" & Guid.NewGuid().ToString("N") & ".jsonl")
        IO.File.WriteAllLines(QbFile, {"{""Type"":""Company"",""CompanyName"":""Taller Nomina Inc""}", "{""Type"":""Account"",""AccountName"":""BANCO UNO"",""AccountType"":""Bank""}"})
        Dim Before As String = Environment.GetEnvironmentVariable("INQB_DATA")
        Environment.SetEnvironmentVariable("INQB_DATA", QbFile)
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Dim T As NominasMostrarTotNom = PayRibbon(Of NominasMostrarTotNom)("toolTotalesNomina")
                Raise(T, GetType(Form), "OnActivated")
                T.UltraGrid1.ActiveRow = T.UltraGrid1.Rows(0)
                T.ub5.PerformClick()
                T.ub6.PerformClick()
            End Using
        Finally
            ClosePayProgram()
            Environment.SetEnvironmentVariable("INQB_DATA", Before)
        End Try
        Assert.Equal({"ExportFinishDeExpAJuste"}, Seen.ToArray())
        Dim Accounts = IO.File.ReadAllLines(QbFile).Select(Function(L) JObject.Parse(L)).Where(Function(R) CStr(R("Type")) = "Account").ToList()
        IO.File.Delete(QbFile)
        Assert.Equal("OtherCurrentLiability", CStr(Accounts.Single(Function(R) CStr(R("AccountName")) = "Fondo Retiro")("AccountType")))
        Assert.Equal("OtherCurrentLiability", CStr(Accounts.Single(Function(R) CStr(R("AccountName")) = "Otras Deducciones")("AccountType")))
    End Sub

    ''' <summary>
    ''' The two-employee payroll of 01/09/2026 exported from its ribbon tool, with SysData's account
    ''' BANCO UNO, to a QuickBooks company file holding the company, the given bank accounts and both
    ''' payees: the date is clicked, choose acts on the form, ub1 runs the export. No message may show;
    ''' the file's records are returned.
    ''' </summary>
    Private Shared Function ExportToQuickBooks(accounts As String(), choose As Action(Of ExportarQBW)) As List(Of JObject)
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Exec("UPDATE `" & PayDb & "`.SysData SET CuentaBco='BANCO UNO'")
        Exec("INSERT INTO `" & PayDb & "`.OtraInfo (NombreComp) VALUES ('TALLER NOMINA INC')")
        Dim QbFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "qb-" & Guid.NewGuid().ToString("N") & ".jsonl")
        Dim Company As New List(Of String) From {"{""Type"":""Company"",""CompanyName"":""Taller Nomina Inc""}"}
        Company.AddRange(accounts.Select(Function(A) "{""Type"":""Account"",""AccountName"":""" & A & """,""AccountType"":""Bank""}"))
        Company.AddRange({"{""Type"":""OtherName"",""Name"":""EMPA1 RIVERA""}", "{""Type"":""OtherName"",""Name"":""EMPA2 RIVERA""}"})
        IO.File.WriteAllLines(QbFile, Company)
        Dim Before As String = Environment.GetEnvironmentVariable("INQB_DATA")
        Environment.SetEnvironmentVariable("INQB_DATA", QbFile)
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Dim Q As ExportarQBW = PayRibbon(Of ExportarQBW)("toolCorrerQuickbooks")
                Assert.NotNull(Q)
                Raise(Q, GetType(Form), "OnActivated")
                Q.ListBox1.SelectedIndex = Q.ListBox1.Items.IndexOf("01/09/2026")
                RaiseClick(Q.ListBox1)
                choose(Q)
                Q.ub1.PerformClick()
                Application.DoEvents()
            End Using
        Finally
            ClosePayProgram()
            Environment.SetEnvironmentVariable("INQB_DATA", Before)
        End Try
        Assert.Empty(Seen)
        Dim Records = IO.File.ReadAllLines(QbFile).Select(Function(L) JObject.Parse(L)).ToList()
        IO.File.Delete(QbFile)
        Return Records
    End Function

End Class
