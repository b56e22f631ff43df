' Set-up shared by the payroll, cheque and export tests: a company of the test's own tenant with its
' employer row and employees, the program's main window started on it (its Load opens the signed-in
' user's company) with a ribbon tool clicked, the payroll entered through "Trabajar con Nóminas", and a
' reply to every message the program shows.
Imports System.Diagnostics
Imports System.Reflection
Imports ZenvaNor

Module PayrollSupport

    ''' <summary>The company database of the running test.</summary>
    Public PayDb As String

    ''' <summary>
    ''' Signs in a new tenant's admin and makes its company with the employer's SysData row, its e-mail
    ''' and physical address filled as the company screen requires them (without them the main
    ''' window's start-up check shows FaltaDirOEmail some 3 s after it opens).
    ''' </summary>
    Public Function NewPayrollCompany() As String
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        PayDb = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & PayDb & "`.SysData (SysNomP, SysDir1, SysCiud, SysPais, SysZip, SysDiF1, SysCiuF, SysPaiF, SysZipF, SysNPaF, SysEmail) " &
             "VALUES ('TALLER NOMINA INC', 'CALLE 1', 'SAN JUAN', 'PR', '00901', 'CALLE 1', 'SAN JUAN', 'PR', '00901', '660123456', 'nomina@taller.example')")
        Return PayDb
    End Function

    ''' <summary>An active employee (Activo 0) with the given Empleados columns (name/value pairs).</summary>
    Public Sub AddPayEmployee(codigo As String, sort As String, ParamArray pairs() As Object)
        Dim Cols As String = "Codigo, EmpSort, Activo, Nombre, ApellidoPat, SegSoc, Dire1, Ciudad, Pais, ZipCode, FechaIng"
        Dim Vals As String = "@c, @o, 0, @n, 'RIVERA', @s, 'CALLE 2', 'PONCE', 'PR', '00716', '20200101'"
        Dim Args As New List(Of Object) From {"@c", codigo, "@o", sort, "@n", "EMP" & codigo, "@s", "58" & codigo.PadLeft(7, "0"c)}
        For I As Integer = 0 To pairs.Length - 1 Step 2
            Cols &= ", " & CStr(pairs(I))
            Vals &= ", @p" & I
            Args.Add("@p" & I) : Args.Add(pairs(I + 1))
        Next
        Exec("INSERT INTO `" & PayDb & "`.Empleados (" & Cols & ") VALUES (" & Vals & ")", Args.ToArray())
    End Sub

    ''' <summary>
    ''' Starts the main window as the program starts (its Disposed handler that ends the process taken
    ''' off) and clicks the ribbon tool key; returns the child form of type T it opened.
    ''' </summary>
    Public Function PayRibbon(Of T As Form)(key As String) As T
        Dim M As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
        If Not M.Visible Then
            RemoveHandler M.Disposed, AddressOf M.MDIMain_Disposed
            M.Show()
            Application.DoEvents()
        End If
        Variables.AppDir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Assert.Equal(PayDb, Variables.UCom)
        Dim Manager = CType(GetType(MdiMain).GetProperty("ToolbarStrip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(M),
                            Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Items = CType(GetType(Infragistics.Win.UltraWinToolbars.SharedProps).GetField("Items", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Manager.Tools(key).SharedProps), List(Of ToolStripItem))
        ' The tool's button on the ribbon (the one that shows its caption).
        Dim Item As ToolStripItem = If(Items.FirstOrDefault(Function(I) I.Text <> ""), Items.First())
        Item.PerformClick()
        Application.DoEvents()
        Return M.MdiChildren.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Closes the main window and its children; its timers and heartbeat stop with it.</summary>
    Public Sub ClosePayProgram()
        Dim M As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
        For Each Tm In {M.Timer1, M.Timer2, M.Timer3, M.Timer4, M.Timer5, M.Timer6, M.Timer7, M.Timer8}
            Tm.Stop()
        Next
        If Not M.IsDisposed Then M.Close()
        If Not M.IsDisposed Then M.Dispose()
        MultiUserManager.StopHeartbeat()
    End Sub

    ''' <summary>
    ''' While it runs, every ErrMsgDialog or RenvoDor is noted in seen (MsgId or text) and answered:
    ''' ErrMsgDialog with the button named errButton, RenvoDor with bt0.
    ''' </summary>
    Public Function PayMessages(seen As List(Of String), Optional errButton As String = "FirstButton") As IDisposable
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler Tick.Tick,
            Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not F.Visible OrElse F.IsDisposed Then Continue For
                    Dim B As Control = Nothing
                    If TypeOf F Is ErrMsgDialog Then
                        seen.Add(Variables.MsgId)
                        B = F.Controls.Find(errButton, True).FirstOrDefault()
                    ElseIf TypeOf F Is RenvoDor Then
                        seen.Add(String.Join(" ", F.Controls.Find("lbMsg", True).Select(Function(L) L.Text)))
                        B = F.Controls.Find("bt0", True).FirstOrDefault()
                    Else
                        Continue For
                    End If
                    If B IsNot Nothing Then B.GetType().GetMethod("PerformClick").Invoke(B, Nothing) Else F.Close()
                Next
            End Sub
        Tick.Start()
        Return Tick
    End Function

    ''' <summary>
    ''' In the open payroll screen: goes to the next employee of its list (the "Siguiente" button),
    ''' which must be codigo, lets fill type the line's amounts, and saves it ("Salvar").
    ''' </summary>
    Public Sub EnterLine(F As Nominas, codigo As String, fill As Action)
        F.ub5.PerformClick()
        Assert.Equal(codigo, F.tbCodigo.Text)
        fill()
        F.ub3.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>One column of the saved Nominas line of the employee on the date.</summary>
    Public Function Line(codigo As String, fecha As String, column As String) As Decimal
        Return CDec(Scalar("SELECT " & column & " FROM `" & PayDb & "`.Nominas WHERE CodigoNM=@c AND FechaNM=@f", "@c", codigo, "@f", fecha))
    End Function

    ''' <summary>One column of the month's Totales row written by the payroll screen.</summary>
    Public Function MonthTotal(anoMes As String, column As String) As Decimal
        Return CDec(Val(CStr(Scalar("SELECT " & column & " FROM `" & PayDb & "`.Totales WHERE AnoMes=@m", "@m", anoMes))))
    End Function

    ''' <summary>
    ''' The two-employee weekly payroll of 2026-01-09 the job tests share, entered through the screen:
    ''' A1 40 hours at 15.00 with 2 dependents (single, no exemption), a loan installment of 25 (balance
    ''' 100) and a fixed deduction of 10; A2 a weekly salary of 800, married with the full exemption,
    ''' one concession, chauffeur's insurance and a donation of 5 typed on the line.
    ''' </summary>
    Public Sub MakeTwoEmployeePayroll(F As Nominas)
        F.dtFecha.Value = New Date(2026, 1, 9)
        F.cbTipo.SelectedIndex = 0
        EnterLine(F, "A1", Sub() F.unHrsS0.Value = 40D)
        EnterLine(F, "A2", Sub() F.unDonativos.Value = 5D)
    End Sub

    Public Sub AddTwoPayrollEmployees()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "Dependientes", 2, "EstCivil", "S", "Exencion", "N",
                       "Prestamo1Balance", 100, "Prestamo1Descontar", 25, "Prestamo1Id", "L1", "Prestamo1Descripcion", "AUTO",
                       "DedFija1", 10, "PDCkOAhorro", "1", "PDRutaCuentaE", "021000021", "PDNumCuentaE", "111222333", "PDOKPreNote", "2")
        AddPayEmployee("A2", "2", "SueldoSem", 800, "EstCivil", "C", "Exencion", "C", "Concesiones", 1, "EmpIncChof", 1, "Licencia", "LA2",
                       "PDCkOAhorro", "2", "PDRutaCuentaE", "021000089", "PDNumCuentaE", "444555666", "PDOKPreNote", "2")
    End Sub

    ''' <summary>The text of a PDF (pdftotext -layout), or "" when there is none.</summary>
    Public Function PdfText(path As String) As String
        If Not IO.File.Exists(path) Then Return ""
        Dim P As New ProcessStartInfo("pdftotext", "-layout """ & path & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Pp As Process = Process.Start(P)
            Dim T As String = Pp.StandardOutput.ReadToEnd()
            Pp.WaitForExit()
            Return T
        End Using
    End Function

End Module
