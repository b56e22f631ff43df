' Set-up shared by the tax form, report and e-file tests: a company of the test's own tenant holding
' employees and payroll rows put in by SQL, the program's main window started on it with a ribbon
' tool clicked, a reply to the program's messages, and the text of the PDF the print routines leave
' in AppDir\AimPr\AimPR.pdf.
Imports System.Diagnostics
Imports System.Globalization
Imports System.Reflection
Imports ZenvaNor

Module TaxFormSupport

    ''' <summary>The company database the helpers below write to.</summary>
    Public TaxDb As String

    ''' <summary>Signs in a new tenant's admin and makes its company, with the employer's SysData row.</summary>
    Public Function NewTaxCompany() As String
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        TaxDb = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & TaxDb & "`.SysData (SysNomP, SysDir1, SysCiud, SysPais, SysZip, SysDiF1, SysCiuF, SysPaiF, SysZipF, SysNPaF, SysNPaE, SysNSch, PerContacto, PerPosicion, PerContTel, PerPin, DuenoNombre, DuenoTitulo, DuenoTel, CodigoInd, CodigoCla, SysEmail) " &
             "VALUES ('TALLER PRUEBA INC', 'CALLE 1', 'SAN JUAN', 'PR', '00901', 'CALLE 1', 'SAN JUAN', 'PR', '00901', '660123456', '1234567', '7654321', 'ANA RIVERA', 'CONTADORA', '7875551234', '12345', 'LUIS RIVERA', 'PRESIDENTE', '7875554321', '0', '0', 'taller@example.com')")
        Return TaxDb
    End Function

    ''' <summary>
    ''' Starts the program's main window as the program starts (its default instance; its Load opens the
    ''' signed-in user's company), with the Disposed handler that ends the process taken off, and clicks
    ''' the ribbon tool key. Returns the child form of type T it opened, or Nothing.
    ''' </summary>
    Public Function OpenFromRibbon(Of T As Form)(key As String) As T
        Dim M As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
        If Not M.Visible Then
            RemoveHandler M.Disposed, AddressOf M.MDIMain_Disposed
            M.Show()
            Application.DoEvents()
            ' The start's Timer7 finds the spreadsheet program (ExcelExt) shortly after the window shows.
            WaitFor(Function() Variables.ExcelExt <> "", 5)
        End If
        ' The program's folder as the program sees it: the test host gives it without the closing separator.
        Variables.AppDir = ProgramDir()
        Assert.Equal(TaxDb, Variables.UCom)
        Dim Manager = CType(GetType(MdiMain).GetProperty("ToolbarStrip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(M),
                            Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Props = Manager.Tools(key).SharedProps
        Dim Items = CType(GetType(Infragistics.Win.UltraWinToolbars.SharedProps).GetField("Items", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Props), List(Of ToolStripItem))
        Items.First().PerformClick()
        Application.DoEvents()
        Return M.MdiChildren.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>The program's folder with its closing separator, as AppDir holds it when the program runs.</summary>
    Public Function ProgramDir() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>Closes the main window and its children again; its timers and heartbeat stop with it.</summary>
    Public Sub CloseProgram()
        Dim M As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
        For Each Tm In {M.Timer1, M.Timer2, M.Timer3, M.Timer4, M.Timer5, M.Timer6, M.Timer7, M.Timer8}
            Tm.Stop()
        Next
        If Not M.IsDisposed Then M.Close()
        If Not M.IsDisposed Then M.Dispose()
        MultiUserManager.StopHeartbeat()
    End Sub

    ''' <summary>
    ''' While it runs, every ErrMsgDialog or RenvoDor that opens is answered with its first button and noted in
    ''' seen (ErrMsgDialog's MsgId, RenvoDor's text), except an ErrMsgDialog named in replies ("MsgId=ButtonName"),
    ''' which gets that button and is not noted.
    ''' </summary>
    Public Function NoteMessages(seen As List(Of String), ParamArray replies() As String) As IDisposable
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler Tick.Tick,
            Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not F.Visible OrElse F.IsDisposed Then Continue For
                    Dim B As Control = Nothing
                    If TypeOf F Is ErrMsgDialog Then
                        Dim Reply As String = replies.FirstOrDefault(Function(R) R.StartsWith(Variables.MsgId & "="))
                        If Reply Is Nothing Then seen.Add(Variables.MsgId)
                        B = F.Controls.Find(If(Reply Is Nothing, "FirstButton", Reply.Substring(Reply.IndexOf("="c) + 1)), True).FirstOrDefault()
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

    ''' <summary>An employee of the company.</summary>
    Public Sub AddEmployee(codigo As String, nombre As String, apellido As String, ssn As String, Optional agricola As Integer = 0, Optional chofer As Integer = 0)
        Exec("INSERT INTO `" & TaxDb & "`.Empleados (Codigo, Activo, Nombre, ApellidoPat, SegSoc, Dire1, Ciudad, Pais, ZipCode, FechaIng, FechaNac, EstCivil, EmpAgrSN, EmpIncChof, Licencia) " &
             "VALUES (@c, 0, @n, @a, @s, 'CALLE 2', 'PONCE', 'PR', '00716', '20200101', '19800115', 'S', @g, @h, @l)",
             "@c", codigo, "@n", nombre, "@a", apellido, "@s", ssn, "@g", agricola, "@h", chofer, "@l", If(chofer = 1, "L" & codigo, ""))
    End Sub

    ''' <summary>
    ''' One payroll line as the payroll entry stores it: the pay on the date, the taxable bases it fills
    ''' (Social Security, unemployment and disability bases capped by the caller) and the deductions.
    ''' </summary>
    Public Sub AddPayroll(codigo As String, fecha As String, pagos As Decimal, Optional propinas As Decimal = 0, Optional sujSS As Decimal = -1,
                          Optional incTax As Decimal = 0, Optional sujDS As Decimal = -1, Optional sujIc As Decimal = -1,
                          Optional segChof As Decimal = 0, Optional agricola As Integer = 0, Optional sujMR2 As Decimal = 0)
        If sujSS < 0 Then sujSS = pagos
        If sujDS < 0 Then sujDS = pagos
        If sujIc < 0 Then sujIc = pagos
        Exec("INSERT INTO `" & TaxDb & "`.Nominas (CodigoNM, Nombre, ApellidoPat, FechaNM, TipoNomina, EmpAgrNS, TotalSalario, Propinas, TotalPagos, " &
             "TotSujSS, TotSujSA, TotSujMR, TotSujMA, TotSujMR2, TotSujDS, TotSujIc, DedSegSoc, DedMedicare, DedIncTax, DedIncapac, DedSegChof, TotalNeto, TotalNetoNom, NumeroCheque) " &
             "SELECT Codigo, Nombre, ApellidoPat, @f, 'Semanal', @g, @sal, @pro, @pag, @ss, @sa, @mr, @ma, @mr2, @ds, @ic, @dss, @dme, @dit, @dinc, @dch, @net, @net, @ck " &
             "FROM `" & TaxDb & "`.Empleados WHERE Codigo=@c",
             "@c", codigo, "@f", fecha, "@g", agricola, "@sal", pagos - propinas, "@pro", propinas, "@pag", pagos,
             "@ss", If(agricola = 1, 0D, sujSS), "@sa", If(agricola = 1, sujSS, 0D), "@mr", If(agricola = 1, 0D, pagos), "@ma", If(agricola = 1, pagos, 0D), "@mr2", sujMR2,
             "@ds", sujDS, "@ic", sujIc, "@dss", Math.Round(sujSS * 0.062D, 2), "@dme", Math.Round(pagos * 0.0145D, 2), "@dit", incTax,
             "@dinc", Math.Round(sujIc * 0.003D, 2), "@dch", segChof, "@net", pagos - incTax, "@ck", fecha & codigo)
    End Sub

    ''' <summary>Sums one numeric column of the company's Nominas over the dates desde..hasta (yyyyMMdd, inclusive).</summary>
    Public Function SumNominas(column As String, desde As String, hasta As String) As Decimal
        Return CDec(Scalar("SELECT COALESCE(SUM(" & column & "),0) FROM `" & TaxDb & "`.Nominas WHERE FechaNM>=@d AND FechaNM<=@h", "@d", desde, "@h", hasta))
    End Function

    Private ReadOnly Property PrintedPdf As String
        Get
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AimPr", "AimPR.pdf")
        End Get
    End Property

    ''' <summary>Deletes the previous output so a test reads only what its own print wrote.</summary>
    Public Sub ClearPrintOutput()
        If IO.File.Exists(PrintedPdf) Then IO.File.Delete(PrintedPdf)
    End Sub

    ''' <summary>The text of AimPr\AimPR.pdf (pdftotext -layout), or "" when no PDF was written.</summary>
    Public Function PrintedText() As String
        If Not IO.File.Exists(PrintedPdf) Then Return ""
        Dim P As New ProcessStartInfo("pdftotext", "-layout """ & PrintedPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Pp As Process = Process.Start(P)
            Dim T As String = Pp.StandardOutput.ReadToEnd()
            Pp.WaitForExit()
            Return T
        End Using
    End Function

    ''' <summary>Whether the printed text holds the amount, written 1234.56 or 1,234.56.</summary>
    Public Function Printed(text As String, v As Decimal) As Boolean
        Return text.Contains(v.ToString("0.00", CultureInfo.InvariantCulture)) OrElse text.Contains(v.ToString("#,##0.00", CultureInfo.InvariantCulture))
    End Function

End Module
