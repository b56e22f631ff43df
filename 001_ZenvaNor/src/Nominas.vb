Imports MySqlConnector

''' <summary>
''' Payroll entry ("Trabajar con Nóminas"). The user picks the pay date and the payroll type, then
''' goes through the company's active employees by code: each one is locked for payroll
''' (MultiUserManager "PAYROLL_EMPLOYEE"), its hours and pays are entered, the withholdings come from
''' NomProcess (Cal*Cmd and the PMDat rates of ReadPorcientosSegunFecha) and the line is saved as one
''' Nominas row, whose figures are added to the month's Totales row by SavePagoATotales. A line that is
''' redone or deleted is first taken out of Totales by RestarPagoATotales, and its loan payments go back
''' to the employee's balances. The calculation is in Nominas.CalculateAndSaveLine.vb.
''' </summary>
Public Class Nominas
    Private ConnString As String = Database.GetMariaDBConnString

    ''' <summary>Employee now on screen; its PAYROLL_EMPLOYEE lock is held while it is here.</summary>
    Private EmpCodigo As String = ""
    ''' <summary>The Empleados row of EmpCodigo.</summary>
    Private Emp As DataRow
    ''' <summary>The saved Nominas row of EmpCodigo on this date (Nothing for a new line).</summary>
    Private LineaVieja As DataRow
    ''' <summary>IDt of the hours calculator used for this line ("" when it was not used).</summary>
    Private IDtCalc As String = ""
    ''' <summary>True while the screen is being filled by code, so ValueChanged does not recalculate.</summary>
    Private Cargando As Boolean
    ''' <summary>Withholdings typed by hand (kept until a zero is typed, SegSocialManual).</summary>
    Private Manual As New List(Of String)
    ''' <summary>Year-to-date figures of the employee before this line, for the yearly maximums.</summary>
    Private AcumPagos, AcumSS, AcumDS, AcumIc As Decimal
    ''' <summary>Codes of the employees in ListBox1, in the same order.</summary>
    Private Codigos As New List(Of String)

    Private Sub Nominas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cargando = True
        dtFecha.Value = Today
        cbTipo.SelectedIndex = 0
        Cargando = False
        For Each c As Control In Panel2.Controls
            If TypeOf c Is GroupBox Then
                For Each u As Control In c.Controls
                    If TypeOf u Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
                        AddHandler CType(u, Infragistics.Win.UltraWinEditors.UltraNumericEditor).ValueChanged, AddressOf Valor_Changed
                        AddHandler u.Enter, AddressOf ShowBarraAyuda
                    End If
                Next
            End If
        Next
        LlenarEmpleados()
        LimpiarPantalla()
        MostrarLineas()
    End Sub

    Private Sub Nominas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        LiberarEmpleado()
    End Sub

    Private Sub ShowBarraAyuda(sender As Object, e As EventArgs)
        lbExplic.Text = CStr(sender.Tag)
    End Sub

    ''' <summary>Active employees (Activo=0) in the company's order, shown as "code  name".</summary>
    Private Sub LlenarEmpleados()
        ListBox1.Items.Clear()
        Codigos.Clear()
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using cmd As New MySqlCommand("SELECT Codigo, Nombre, ApellidoPat, ApellidoMat FROM Empleados WHERE Activo=0 ORDER BY EmpSort, Codigo", con)
                    Using rdr As MySqlDataReader = cmd.ExecuteReader()
                        While rdr.Read()
                            Codigos.Add(rdr("Codigo").ToString())
                            ListBox1.Items.Add(rdr("Codigo").ToString().PadRight(8) & " " & Trim(rdr("Nombre").ToString() & " " & rdr("ApellidoPat").ToString() & " " & rdr("ApellidoMat").ToString()))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>The pay date as stored in FechaNM.</summary>
    Private Function FechaNM() As String
        Return dtFecha.Value.ToString("yyyyMMdd")
    End Function

    ''' <summary>The run's lines on this date, in the grid below.</summary>
    Private Sub MostrarLineas()
        Dim dt As New DataTable()
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using cmd As New MySqlCommand("SELECT CodigoNM AS `Código`, TRIM(CONCAT(Nombre,' ',ApellidoPat,' ',ApellidoMat)) AS Nombre, " &
                        "TotalPagos AS `Total Pagos`, DedSegSoc+DedMedicare AS `S.Soc`, DedIncTax AS `Inc Tx`, DedIncapac AS Incap, " &
                        "DedSegChof AS SChof, TotalNetoNom AS `Neto Nómina`, TotalNeto AS `Total Neto` FROM Nominas WHERE FechaNM=@Fecha ORDER BY CodigoNM", con)
                    cmd.Parameters.AddWithValue("@Fecha", FechaNM())
                    Using rdr As MySqlDataReader = cmd.ExecuteReader()
                        dt.Load(rdr)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        UltraGrid1.DataSource = dt
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        tbCodigo.Text = Codigos(ListBox1.SelectedIndex)
        AbrirEmpleado(tbCodigo.Text)
    End Sub

    Private Sub tbCodigo_KeyUp(sender As Object, e As KeyEventArgs) Handles tbCodigo.KeyUp
        If e.KeyCode = Keys.Enter Then AbrirEmpleado(Trim(tbCodigo.Text))
    End Sub

    Private Sub UltraGrid1_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles UltraGrid1.ClickCell
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        tbCodigo.Text = UltraGrid1.ActiveRow.Cells("Código").Value.ToString()
        AbrirEmpleado(tbCodigo.Text)
    End Sub

    ''' <summary>A new date or payroll type reloads the run and the employee on screen.</summary>
    Private Sub dtFecha_ValueChanged(sender As Object, e As EventArgs) Handles dtFecha.ValueChanged, cbTipo.SelectedIndexChanged
        If Cargando Then Exit Sub
        MostrarLineas()
        If EmpCodigo <> "" Then AbrirEmpleado(EmpCodigo)
    End Sub

    ''' <summary>
    ''' Takes the employee for payroll: it must exist, not be edited in Empleados by another session
    ''' and get the PAYROLL_EMPLOYEE lock. Its saved line on this date is shown when there is one;
    ''' otherwise the line starts from the employee record.
    ''' </summary>
    Private Sub AbrirEmpleado(codigo As String)
        If codigo = "" Then Exit Sub
        Dim dt As New DataTable()
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using cmd As New MySqlCommand("SELECT * FROM Empleados WHERE Codigo=@Codigo", con)
                    cmd.Parameters.AddWithValue("@Codigo", codigo)
                    Using rdr As MySqlDataReader = cmd.ExecuteReader()
                        dt.Load(rdr)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        If dt.Rows.Count = 0 Then Exit Sub

        If Not String.Equals(EmpCodigo, codigo, StringComparison.OrdinalIgnoreCase) Then
            LiberarEmpleado()
            If MultiUserManager.IsLockedByOtherSession("EMPLOYEE", codigo) Then
                valor18 = MultiUserManager.GetLockOwner("EMPLOYEE", codigo)
                MsgId = "EmpleadoEnEmpEnUso"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            If Not MultiUserManager.AcquireLock("PAYROLL_EMPLOYEE", codigo) Then
                valor18 = MultiUserManager.GetLockOwner("PAYROLL_EMPLOYEE", codigo)
                MsgId = "EmpleadoEnUsoNominas"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            EmpCodigo = codigo
            EmpleadoNominaEnUso = codigo
            ' A new employee starts the hours calculator empty.
            vls(0) = ""
        End If
        Emp = dt.Rows(0)
        LineaVieja = LeerLinea(codigo)
        LeerAcumulados()
        LimpiarPantalla()
        lbNombre.Text = Emp("Codigo").ToString() & "  " & Trim(Emp("Nombre").ToString() & " " & Emp("Inicial").ToString() & " " & Emp("ApellidoPat").ToString() & " " & Emp("ApellidoMat").ToString())
        If LineaVieja Is Nothing Then
            LlenarDesdeEmpleado()
            Calcular()
        Else
            LlenarDesdeLinea(LineaVieja)
            ' A saved withholding that the calculation would not give was typed by hand, so it stays.
            Dim guardadas As New Dictionary(Of String, Decimal)
            For Each u In {unSegSoc, unMedicare, unIncTax, unIncap, unSegChof}
                guardadas(u.Name) = Val(u.Value)
            Next
            Calcular()
            Cargando = True
            For Each u In {unSegSoc, unMedicare, unIncTax, unIncap, unSegChof}
                If Val(u.Value) <> guardadas(u.Name) Then
                    u.Value = guardadas(u.Name)
                    Manual.Add(u.Name)
                End If
            Next
            Cargando = False
            Calcular()
        End If
    End Sub

    ''' <summary>Gives up the lock of the employee on screen.</summary>
    Private Sub LiberarEmpleado()
        If EmpCodigo = "" Then Exit Sub
        Try
            MultiUserManager.ReleaseLock("PAYROLL_EMPLOYEE", EmpCodigo)
        Catch ex As Exception
        End Try
        If String.Equals(EmpleadoNominaEnUso, EmpCodigo, StringComparison.OrdinalIgnoreCase) Then EmpleadoNominaEnUso = ""
        EmpCodigo = ""
        Emp = Nothing
        LineaVieja = Nothing
    End Sub

    ''' <summary>The employee's saved line on the pay date, or Nothing.</summary>
    Private Function LeerLinea(codigo As String) As DataRow
        Dim dt As New DataTable()
        Using con As New MySqlConnection(ConnString)
            con.Open()
            Using cmd As New MySqlCommand("SELECT * FROM Nominas WHERE CodigoNM=@Codigo AND FechaNM=@Fecha ORDER BY pID LIMIT 1", con)
                cmd.Parameters.AddWithValue("@Codigo", codigo)
                cmd.Parameters.AddWithValue("@Fecha", FechaNM())
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    dt.Load(rdr)
                End Using
            End Using
        End Using
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    ''' <summary>
    ''' The employee's pays and subject bases of the pay date's year, up to this date, leaving out the
    ''' line being redone.
    ''' </summary>
    Private Sub LeerAcumulados()
        AcumPagos = 0 : AcumSS = 0 : AcumDS = 0 : AcumIc = 0
        Using con As New MySqlConnection(ConnString)
            con.Open()
            Using cmd As New MySqlCommand("SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujSS+TotSujSA),0) AS TSS, " &
                    "COALESCE(SUM(TotSujDS),0) AS TDS, COALESCE(SUM(TotSujIc),0) AS TIc FROM Nominas " &
                    "WHERE CodigoNM=@Codigo AND FechaNM>=@Desde AND FechaNM<=@Fecha AND pID<>@pID", con)
                cmd.Parameters.AddWithValue("@Codigo", EmpCodigo)
                cmd.Parameters.AddWithValue("@Desde", Microsoft.VisualBasic.Left(FechaNM(), 4) & "0101")
                cmd.Parameters.AddWithValue("@Fecha", FechaNM())
                cmd.Parameters.AddWithValue("@pID", If(LineaVieja Is Nothing, 0, CInt(LineaVieja("pID"))))
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    If rdr.Read() Then
                        AcumPagos = Val(rdr("TPagos")) : AcumSS = Val(rdr("TSS"))
                        AcumDS = Val(rdr("TDS")) : AcumIc = Val(rdr("TIc"))
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>Every amount back to zero and the totals cleared.</summary>
    Private Sub LimpiarPantalla()
        Cargando = True
        For Each g As Control In Panel2.Controls
            If TypeOf g Is GroupBox Then
                For Each u As Control In g.Controls
                    If TypeOf u Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then CType(u, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 0
                Next
            End If
        Next
        tbComentario.Text = ""
        lbNombre.Text = ""
        Manual.Clear()
        IDtCalc = ""
        Cargando = False
        MostrarTotales(0, 0, 0, 0)
    End Sub

    ''' <summary>Salary for the run's type (PagarXSueldo), rates, fixed pays, plans, deductions and loans of the record.</summary>
    Private Sub LlenarDesdeEmpleado()
        Cargando = True
        unTH1.Value = Val(Emp("TipoHora1").ToString())
        unTH2.Value = Val(Emp("TipoHora2").ToString())
        unTH3.Value = Val(Emp("TipoHora3").ToString())
        unTH1a.Value = unTH1.Value : unTH2a.Value = unTH2.Value : unTH3a.Value = unTH3.Value
        Dim sueldo() As String = {"SueldoSem", "SueldoBSem", "SueldoQuin", "SueldoMen"}
        unSueldo.Value = Val(Emp(sueldo(cbTipo.SelectedIndex)).ToString())
        unPT1.Value = Val(Emp("PagTrib1").ToString()) : unPT2.Value = Val(Emp("PagTrib2").ToString()) : unPT3.Value = Val(Emp("PagTrib3").ToString())
        unPNT1.Value = Val(Emp("PagNoTrib1").ToString()) : unPNT2.Value = Val(Emp("PagNoTrib2").ToString())
        unDF1.Value = Val(Emp("DedFija1").ToString()) : unDF2.Value = Val(Emp("DedFija2").ToString()) : unDF3.Value = Val(Emp("DedFija3").ToString())
        unPC1.Value = Val(Emp("PlanCua1").ToString()) : unPC2.Value = Val(Emp("PlanCua2").ToString()) : unPNC.Value = Val(Emp("PlanNoCua1").ToString())
        unPrest1.Value = DescuentoPrestamo(1)
        unPrest2.Value = DescuentoPrestamo(2)
        Cargando = False
    End Sub

    ''' <summary>The installment of loan n, never more than what is left of it.</summary>
    Private Function DescuentoPrestamo(n As Integer) As Decimal
        Dim bal As Decimal = Val(Emp("Prestamo" & n & "Balance").ToString())
        Dim des As Decimal = Val(Emp("Prestamo" & n & "Descontar").ToString())
        If bal <= 0 Then Return 0
        Return Math.Min(bal, des)
    End Function

    ''' <summary>A saved line back on screen, to be redone.</summary>
    Private Sub LlenarDesdeLinea(r As DataRow)
        Cargando = True
        Dim pares()() As Object = {
            New Object() {unHrsS0, "HrsSencillas0"}, New Object() {unHrsS1, "HrsSencillas1"}, New Object() {unHrsD0, "HrsDobles0"},
            New Object() {unHrsD1, "HrsDobles1"}, New Object() {unHrsM0, "HrsTMedio0"}, New Object() {unHrsM1, "HrsTMedio1"},
            New Object() {unHrsVac, "HrsVac"}, New Object() {unHrsEnf, "HrsEnf"}, New Object() {unHrsMat, "HrsMat"},
            New Object() {unTH1, "TipoHra1"}, New Object() {unTH1a, "TipoHra1a"}, New Object() {unTH2, "TipoHra2"},
            New Object() {unTH2a, "TipoHra2a"}, New Object() {unTH3, "TipoHra3"}, New Object() {unTH3a, "TipoHra3a"},
            New Object() {unComisiones, "Comisiones"}, New Object() {unConcesiones, "Concesiones"}, New Object() {unPropinas, "Propinas"},
            New Object() {unPropinasNS, "PropinasNS"}, New Object() {unVacaciones, "Vacaciones"}, New Object() {unEnfermedad, "Enfermedad"},
            New Object() {unMaternidad, "Maternidad"}, New Object() {unBono, "BonoNavidad"}, New Object() {unPT1, "PagoTrib1"},
            New Object() {unPT2, "PagoTrib2"}, New Object() {unPT3, "PagoTrib3"}, New Object() {unPNT1, "PagoNoTrib1"},
            New Object() {unPNT2, "PagoNoTrib2"}, New Object() {unGastos, "GastosReemb"}, New Object() {unSegSoc, "DedSegSoc"},
            New Object() {unMedicare, "DedMedicare"}, New Object() {unIncTax, "DedIncTax"}, New Object() {unIncap, "DedIncapac"},
            New Object() {unSegChof, "DedSegChof"}, New Object() {unDA1, "DedAdic1"}, New Object() {unDA2, "DedAdic2"},
            New Object() {unDA3, "DedAdic3"}, New Object() {unPrest1, "Prestamo1"}, New Object() {unPrest2, "Prestamo2"},
            New Object() {unDF1, "DedFija1"}, New Object() {unDF2, "DedFija2"}, New Object() {unDF3, "DedFija3"},
            New Object() {unFondo, "FondoRetiro"}, New Object() {unPC1, "DPlanCual1"}, New Object() {unPC2, "DPlanCual2"},
            New Object() {unPNC, "DPlanNoCua"}, New Object() {unAhorra, "AhorraDupDin"}, New Object() {unCubSalud, "CubSaludPat"},
            New Object() {unDonativos, "Donativos"}}
        For Each p In pares
            If Not IsDBNull(r(CStr(p(1)))) Then CType(p(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = Val(r(CStr(p(1))).ToString())
        Next
        Dim sueldo() As String = {"SueldosSem", "SueldoBSem", "SueldoQui", "SueldoMen"}
        unSueldo.Value = Val(r(sueldo(cbTipo.SelectedIndex)).ToString())
        tbComentario.Text = r("ComentarioAdic").ToString()
        IDtCalc = r("IDt").ToString()
        LeerTarjeta()
        Cargando = False
    End Sub

    Private Sub Valor_Changed(sender As Object, e As EventArgs)
        If Cargando OrElse Emp Is Nothing Then Exit Sub
        Dim n As String = sender.Name
        If n = "unSegSoc" OrElse n = "unMedicare" OrElse n = "unIncTax" OrElse n = "unIncap" OrElse n = "unSegChof" Then
            ' A withholding typed by hand is kept; a zero gives it back to the calculation.
            If Val(sender.Value) = 0 Then Manual.Remove(n) Else If Not Manual.Contains(n) Then Manual.Add(n)
        End If
        If n = "unPrest1" OrElse n = "unPrest2" Then
            Dim num As Integer = If(n = "unPrest1", 1, 2)
            Dim bal As Decimal = Val(Emp("Prestamo" & num & "Balance").ToString())
            ' On a redone line the payment already taken is part of what may be taken again.
            If LineaVieja IsNot Nothing AndAlso LineaVieja("Prestamo" & num & "Id").ToString() = Emp("Prestamo" & num & "Id").ToString() Then bal += Val(LineaVieja("Prestamo" & num).ToString())
            If Val(sender.Value) > bal Then
                valor18 = bal
                MsgId = "DescuentPrestamo"
                ErrMsgDialog.ShowDialog()
                Cargando = True
                sender.Value = bal
                Cargando = False
            End If
        End If
        Calcular()
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        UsarCalculadora()
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        Calcular()
    End Sub

    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        SalvarLinea()
    End Sub

    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        BorrarLinea()
    End Sub

    ''' <summary>The next employee of the list.</summary>
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        If ListBox1.Items.Count = 0 Then Exit Sub
        Dim k As Integer = ListBox1.SelectedIndex + 1
        If k >= ListBox1.Items.Count Then k = 0
        ListBox1.SelectedIndex = k
        ListBox1_Click(ListBox1, EventArgs.Empty)
    End Sub

    ''' <summary>Prints the cheque of the saved line on screen (PrintForms.PrintCkOneTime).</summary>
    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        If EmpCodigo = "" OrElse LineaVieja Is Nothing Then Exit Sub
        tbCodigo.Text = EmpCodigo
        DatosNominaCheque = LineaVieja.Table
        valor5 = dtFecha.Value.ToString("MM/dd/yyyy")
        valor7 = ""
        PrintCkOneTime()
    End Sub

    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One field of the cheque PrintCkOneTime is drawing: f holds the field's name and cux/cuy its
    ''' place; the value comes from the saved line of the employee in tbCodigo.
    ''' </summary>
    Public Sub GetChequeOneTime()
        If DatosNominaCheque Is Nothing OrElse DatosNominaCheque.Rows.Count = 0 Then
            Dim r As DataRow = LeerLinea(tbCodigo.Text)
            If r Is Nothing Then Exit Sub
            DatosNominaCheque = r.Table
        End If
        getTransPorEmpleadoCk()
    End Sub

End Class
