' Set-up shared by the tax form, report and e-file tests: a company of the test's own tenant opened the
' way MdiMain.OpenExistingDatabase opens it, with employees and payroll rows put in by SQL, and the
' text of the PDF the program's print routines leave in AppDir\AimPr\AimPR.pdf.
Imports System.Diagnostics
Imports System.Globalization
Imports ZenvaNor

Module TaxFormSupport

    ''' <summary>Signs in a new tenant's user, makes its company with a SysData row and opens it as the program does.</summary>
    Public Function OpenTaxCompany() As String
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, SysDir1, SysCiud, SysPais, SysZip, SysNPaF, SysNPaE, SysNSch, PerContacto, PerPosicion, PerContTel, DuenoNombre, DuenoTitulo, DuenoTel) " &
             "VALUES ('TALLER PRUEBA INC', 'CALLE 1', 'SAN JUAN', 'PR', '00901', '660123456', '1234567', '7654321', 'ANA RIVERA', 'CONTADORA', '7875551234', 'LUIS RIVERA', 'PRESIDENTE', '7875554321')")
        Variables.AppDir = AppDomain.CurrentDomain.BaseDirectory
        FilesDef.ReadCompanyDefaults()
        Variables.UCom = Db
        Variables.CompOn = True
        Variables.RDone = False
        Database.ReadDatosSys()
        NomProcess.ReadEmpleados()
        Variables.CompanyInUse = Db
        Return Db
    End Function

    ''' <summary>An employee of the open company.</summary>
    Public Sub AddEmployee(codigo As String, nombre As String, apellido As String, ssn As String, Optional agricola As Integer = 0, Optional chofer As Integer = 0)
        Exec("INSERT INTO `" & Variables.UCom & "`.Empleados (Codigo, Activo, Nombre, ApellidoPat, SegSoc, Dire1, Ciudad, Pais, ZipCode, FechaIng, EmpAgrSN, EmpIncChof, Licencia) " &
             "VALUES (@c, 1, @n, @a, @s, 'CALLE 2', 'PONCE', 'PR', '00716', '20200101', @g, @h, @l)",
             "@c", codigo, "@n", nombre, "@a", apellido, "@s", ssn, "@g", agricola, "@h", chofer, "@l", If(chofer = 1, "L" & codigo, ""))
    End Sub

    ''' <summary>
    ''' One payroll line of the open company as the payroll entry stores it: pay on the date, the taxable
    ''' bases it fills (Social Security base capped by the caller), and the deductions.
    ''' </summary>
    Public Sub AddPayroll(codigo As String, fecha As String, pagos As Decimal, Optional propinas As Decimal = 0, Optional sujSS As Decimal = -1,
                          Optional incTax As Decimal = 0, Optional sujDS As Decimal = -1, Optional sujIc As Decimal = -1,
                          Optional segChof As Decimal = 0, Optional agricola As Integer = 0, Optional sujMR2 As Decimal = 0)
        If sujSS < 0 Then sujSS = pagos
        If sujDS < 0 Then sujDS = pagos
        If sujIc < 0 Then sujIc = pagos
        Dim Nombre As String = CStr(Scalar("SELECT Nombre FROM `" & Variables.UCom & "`.Empleados WHERE Codigo=@c", "@c", codigo))
        Dim Apellido As String = CStr(Scalar("SELECT ApellidoPat FROM `" & Variables.UCom & "`.Empleados WHERE Codigo=@c", "@c", codigo))
        Exec("INSERT INTO `" & Variables.UCom & "`.Nominas (CodigoNM, Nombre, ApellidoPat, FechaNM, TipoNomina, EmpAgrNS, TotalSalario, Propinas, TotalPagos, " &
             "TotSujSS, TotSujSA, TotSujMR, TotSujMA, TotSujMR2, TotSujDS, TotSujIc, DedSegSoc, DedMedicare, DedIncTax, DedIncapac, DedSegChof, TotalNeto, TotalNetoNom, NumeroCheque) " &
             "VALUES (@c, @n, @a, @f, 'Semanal', @g, @sal, @pro, @pag, @ss, @sa, @mr, @ma, @mr2, @ds, @ic, @dss, @dme, @dit, @dinc, @dch, @net, @net, @ck)",
             "@c", codigo, "@n", Nombre, "@a", Apellido, "@f", fecha, "@g", agricola, "@sal", pagos - propinas, "@pro", propinas, "@pag", pagos,
             "@ss", If(agricola = 1, 0D, sujSS), "@sa", If(agricola = 1, sujSS, 0D), "@mr", If(agricola = 1, 0D, pagos), "@ma", If(agricola = 1, pagos, 0D), "@mr2", sujMR2,
             "@ds", sujDS, "@ic", sujIc, "@dss", Math.Round(sujSS * 0.062D, 2), "@dme", Math.Round(pagos * 0.0145D, 2), "@dit", incTax,
             "@dinc", Math.Round(sujIc * 0.003D, 2), "@dch", segChof, "@net", pagos - incTax, "@ck", fecha & codigo)
    End Sub

    ''' <summary>Deletes the previous output so a test reads only what its own print wrote.</summary>
    Public Sub ClearPrintOutput()
        Dim Pr As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AimPr", "AimPR.pdf")
        If IO.File.Exists(Pr) Then IO.File.Delete(Pr)
    End Sub

    ''' <summary>The text of AimPr\AimPR.pdf (pdftotext -layout), or "" when no PDF was written.</summary>
    Public Function PrintedText() As String
        Dim Pr As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AimPr", "AimPR.pdf")
        If Not IO.File.Exists(Pr) Then Return ""
        Dim P As New ProcessStartInfo("pdftotext", "-layout """ & Pr & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Pp As Process = Process.Start(P)
            Dim T As String = Pp.StandardOutput.ReadToEnd()
            Pp.WaitForExit()
            Return T
        End Using
    End Function

    ''' <summary>A money amount as the forms print it: 12,345.67.</summary>
    Public Function Money(v As Decimal) As String
        Return v.ToString("#,##0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Sums one numeric column of the open company's Nominas over the dates from..to (yyyyMMdd, inclusive).</summary>
    Public Function SumNominas(column As String, desde As String, hasta As String) As Decimal
        Return CDec(Scalar("SELECT COALESCE(SUM(" & column & "),0) FROM `" & Variables.UCom & "`.Nominas WHERE FechaNM>=@d AND FechaNM<=@h", "@d", desde, "@h", hasta))
    End Function

End Module
