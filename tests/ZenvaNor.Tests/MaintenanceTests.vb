Imports ZenvaNor

' Mantenimiento (ribbon "Reconstruir Base de Datos"): it checks the employees' records and rewrites the
' subject wage bases of the payroll lines under the year's caps (2026: unemployment 7,000, disability
' 9,000); "Reiniciar Archivos" wipes the payroll data, keeping what the user ticks.
Public Class MaintenanceTests

    ''' <summary>A company with the employer row, employees A1 (complete) and B2 (bad SS and status), and A1's two 5,000 lines of January 2026.</summary>
    Private Shared Function CompanyWithPayroll() As String
        Dim Db As String = NewPayrollCompany()
        AddPayEmployee("A1", "1", "EstCivil", "S", "Departamento", "TALLER", "FechaNac", "19800101", "TipoHora1", 15, "ClaFondo", "8810")
        AddPayEmployee("B2", "2", "EstCivil", "X", "Departamento", "TALLER", "FechaNac", "19800101", "TipoHora1", 15, "ClaFondo", "8810")
        Exec("UPDATE `" & Db & "`.Empleados SET SegSoc='5800' WHERE Codigo='B2'")
        For Each D As String In {"20260109", "20260116"}
            Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, FechaNM, DepartamentoNM, TotalPagos, DedSegSoc, DedMedicare) VALUES ('A1', @f, 'TALLER', 5000, 310, 72.5)", "@f", D)
        Next
        Return Db
    End Function

    Private Shared Function Base(db As String, fecha As String, column As String) As Decimal
        Return CDec(Scalar("SELECT " & column & " FROM `" & db & "`.Nominas WHERE CodigoNM='A1' AND FechaNM=@f", "@f", fecha))
    End Function

    <Fact>
    Public Sub MantenimientoListsBadEmployeeRecordsAndRebuildsTheCappedWageBases()
        Dim Db As String = CompanyWithPayroll()
        Dim Seen As New List(Of String)
        Dim Errors As String() = Nothing
        Dim Count As String = ""
        Try
            Using Msg = PayMessages(Seen), _
                  Work = WhenShown(Of Mantenimiento)(Sub(M)
                                                         ' Check every employee's record: the errors panel lists B2's two faults.
                                                         M.ck1.Checked = True : M.ck4.Checked = True
                                                         M.ck2.Checked = False : M.ck3.Checked = False
                                                         M.ub2.PerformClick()
                                                         Errors = M.ListBox1.Items.Cast(Of Object)().Select(Function(I) CStr(I)).ToArray()
                                                         Count = M.Label8.Text
                                                         M.ub4.PerformClick()
                                                         ' Recalculate from the oldest year.
                                                         M.ck1.Checked = False : M.ck2.Checked = True
                                                         M.ub2.PerformClick()
                                                     End Sub)
                PayRibbon(Of Form)("toolReconstruirBaseDatos")
                Assert.True(Global.ZenvaNor.My.MyProject.Forms.MdiMain.Enabled, "the main window stayed disabled")
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal(2, Errors.Length)
        Assert.Contains("Seg Social", Errors(0))
        Assert.Contains("Estatus Civil", Errors(1))
        Assert.Equal("2", Count)
        Assert.Equal(New String() {"RecalculoTotalesTerminado"}, Seen.ToArray())
        Assert.Equal(5000D, Base(Db, "20260109", "TotSujSS"))
        Assert.Equal(5000D, Base(Db, "20260109", "TotSujDS"))
        Assert.Equal(5000D, Base(Db, "20260109", "TotSujIc"))
        Assert.Equal(5000D, Base(Db, "20260116", "TotSujSS"))
        Assert.Equal(2000D, Base(Db, "20260116", "TotSujDS"))
        Assert.Equal(4000D, Base(Db, "20260116", "TotSujIc"))
        Assert.Equal(0D, Base(Db, "20260116", "TotSujSA"))
    End Sub

    ' A clean check of the records followed by the recalculation from the oldest year: the check closes the
    ' dialog, the recalculation still runs and reports, and the ribbon gets the main window back.
    <Fact>
    Public Sub CleanCheckThenRecalculationReturnsToTheMainWindow()
        Dim Db As String = NewPayrollCompany()
        AddPayEmployee("A1", "1", "EstCivil", "S", "Departamento", "TALLER", "FechaNac", "19800101", "TipoHora1", 15, "ClaFondo", "8810")
        Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, FechaNM, DepartamentoNM, TotalPagos) VALUES ('A1', '20260109', 'TALLER', 9500)")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), _
                  Work = WhenShown(Of Mantenimiento)(Sub(M)
                                                         M.ck1.Checked = True : M.ck4.Checked = True
                                                         M.ck2.Checked = True : M.ck3.Checked = False
                                                         M.ub2.PerformClick()
                                                     End Sub), _
                  Guard = Deadline()
                PayRibbon(Of Form)("toolReconstruirBaseDatos")
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal(New String() {"VerificacionTerminada", "RecalculoTotalesTerminado"}, Seen.ToArray())
        Assert.Equal(7000D, Base(Db, "20260109", "TotSujDS"))
    End Sub

    ' Cancelar pressed while ten clean records are checked, with the recalculation also ticked: the run
    ' stops there, no wage base is rewritten, and Salir then closes the dialog.
    <Fact>
    Public Sub CancelDuringTheCheckAlsoSkipsTheRecalculation()
        Dim Db As String = NewPayrollCompany()
        For I As Integer = 1 To 10
            AddPayEmployee("A" & I, CStr(I), "EstCivil", "S", "Departamento", "TALLER", "FechaNac", "19800101", "TipoHora1", 15, "ClaFondo", "8810")
        Next
        Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, FechaNM, DepartamentoNM, TotalPagos) VALUES ('A1', '20260109', 'TALLER', 9500)")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), _
                  Work = WhenShown(Of Mantenimiento)(Sub(M)
                                                         M.ck1.Checked = True : M.ck4.Checked = True
                                                         M.ck2.Checked = True : M.ck3.Checked = False
                                                         ' Clicked when the check next lets events through.
                                                         M.BeginInvoke(New Action(Sub() M.ub1.PerformClick()))
                                                         M.ub2.PerformClick()
                                                         If Not M.IsDisposed Then M.ub1.PerformClick()
                                                     End Sub), _
                  Guard = Deadline()
                PayRibbon(Of Form)("toolReconstruirBaseDatos")
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.Equal(0D, Base(Db, "20260109", "TotSujDS"))
    End Sub

    ' A1 is paid on rows of both kinds in one year (EmpAgrNS 1 files the Social Security base as SA, 0 as SS),
    ' and the last row of each year crosses the year's cap (2025: 176,100; 2026: 184,500): its base is what
    ' is left of the cap after both earlier bases, not after its own kind's only.
    <Fact>
    Public Sub RecalculationCapsTheSocialSecurityBaseAgainstBothKindsOfRows()
        Dim Db As String = NewPayrollCompany()
        AddPayEmployee("A1", "1", "EstCivil", "S", "Departamento", "TALLER", "FechaNac", "19800101", "TipoHora1", 15, "ClaFondo", "8810")
        For Each R As Object() In {New Object() {"20250110", 1, 100000}, New Object() {"20250117", 0, 70000}, New Object() {"20250124", 1, 10000},
                                   New Object() {"20260109", 0, 100000}, New Object() {"20260116", 1, 80000}, New Object() {"20260123", 0, 10000}}
            Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, FechaNM, DepartamentoNM, EmpAgrNS, TotalPagos) VALUES ('A1', @f, 'TALLER', @g, @p)", "@f", R(0), "@g", R(1), "@p", R(2))
        Next
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), _
                  Work = WhenShown(Of Mantenimiento)(Sub(M)
                                                         M.ck1.Checked = False : M.ck4.Checked = False
                                                         M.ck2.Checked = True : M.ck3.Checked = False
                                                         M.ub2.PerformClick()
                                                     End Sub), _
                  Guard = Deadline()
                PayRibbon(Of Form)("toolReconstruirBaseDatos")
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal(New String() {"RecalculoTotalesTerminado"}, Seen.ToArray())
        Assert.Equal(100000D, Base(Db, "20250110", "TotSujSA"))
        Assert.Equal(70000D, Base(Db, "20250117", "TotSujSS"))
        Assert.Equal(6100D, Base(Db, "20250124", "TotSujSA"))
        Assert.Equal(0D, Base(Db, "20250124", "TotSujSS"))
        Assert.Equal(80000D, Base(Db, "20260116", "TotSujSA"))
        Assert.Equal(4500D, Base(Db, "20260123", "TotSujSS"))
        Assert.Equal(0D, Base(Db, "20260123", "TotSujSA"))
    End Sub

    ''' <summary>Fails the test from within the ribbon's dialog when it has not returned 15 s on.</summary>
    Private Shared Function Deadline() As IDisposable
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 15000}
        AddHandler Tick.Tick, Sub()
                                  Tick.Stop()
                                  Throw New TimeoutException("the rebuild did not return to the main window")
                              End Sub
        Tick.Start()
        Return Tick
    End Function

    <Fact>
    Public Sub ReiniciarArchivosClearsThePayrollDataAndKeepsWhatIsTicked()
        Dim Db As String = CompanyWithPayroll()
        Exec("INSERT INTO `" & Db & "`.W2Info (Ano) VALUES (2026)")
        Exec("INSERT INTO `" & Db & "`.F941PR (p9TrmAno) VALUES ('12026')")
        Exec("INSERT INTO `" & Db & "`.CkConf (cksNomCampo) VALUES ('Nombre')")
        Exec("INSERT INTO `" & Db & "`.ComprobanteConf (comNomCampo) VALUES ('Nombre')")
        Exec("INSERT INTO `" & Db & "`.PMDat (PMFecha, PMMSSo) VALUES ('20990101', 1)")
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), _
                  Work = WhenShown(Of ReiniciacionArchivos)(Sub(R)
                                                                ' Keep the employees; reset the cheque set-up and the rates.
                                                                R.ck01.Checked = True : R.ck02.Checked = False : R.ck03.Checked = False
                                                                R.ub1.PerformClick()
                                                            End Sub)
                PayRibbon(Of Form)("toolReiniciarArchivos")
                Assert.True(WaitFor(Function() Not Application.OpenForms.OfType(Of ReiniciacionArchivos)().Any(), 10), "the reset did not finish")
                Assert.True(Global.ZenvaNor.My.MyProject.Forms.MdiMain.Enabled, "the main window stayed disabled")
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal(New String() {"SeguroReiniciar"}, Seen.ToArray())
        Dim Rows As Func(Of String, Long) = Function(T) CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`." & T))
        Assert.Equal(0L, Rows("Nominas"))
        Assert.Equal(0L, Rows("W2Info"))
        Assert.Equal(0L, Rows("F941PR"))
        Assert.Equal(0L, Rows("CkConf"))
        Assert.Equal(0L, Rows("ComprobanteConf"))
        Assert.Equal(2L, Rows("Empleados"))
        ' The rates are rebuilt from the shipped rates file: one row a year, 2017 to 2026.
        Assert.Equal(10L, Rows("PMDat"))
        Assert.Equal(184500D, CDec(Scalar("SELECT PMMSSo FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
        Assert.False(Variables.HayNom)
    End Sub

End Class
