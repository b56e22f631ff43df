Imports ZenvaNor

' The employee master (Empleados, opened by the ribbon's "Crear Empleado" on the open company): add
' an employee with a loan and direct deposit, edit it; inactivate (ub8) and delete (ub19).
Public Class EmployeeTests

    ''' <summary>
    ''' Creates an employee through the form with a loan in slot 1 and direct deposit, and checks
    ''' the stored row. It then reopens that employee from the list and edits the name and the loan
    ''' balance. The edit must reach the payroll already stored under the code and keep the same
    ''' loan id.
    ''' </summary>
    <Fact>
    Public Sub NewEmployeeWithLoanAndDirectDepositIsRegisteredThenEdited()
        ' Tenant starts empty and goes to NewTenant; the user it returns and this tenant sign in
        ' and then own the company that NewCompany creates.
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        ' The company gets its SysData row before OpenCompany, so the program opens a company that
        ' already has its name set.
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP) VALUES ('Taller Ríos')")
        OpenCompany(Db)
        Dim Seen As New List(Of String)
        Dim LoanId As String = ""
        ' Reply answers the form's questions with "Si" or "Sí" and collects the messages in Seen,
        ' so an empty Seen after a save means the form raised no message.
        Using F As New Empleados(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            ' ub1 starts a blank employee; the entry panel Panel2 must be showing before any box
            ' is filled.
            F.ub1.PerformClick()
            Assert.True(F.Panel2.Visible)
            F.tbCodigo.Text = "E100"
            F.tbNombre.Text = "Luis"
            F.tbInicial.Text = "A"
            F.tbApePat.Text = "Rivera"
            F.tbApeMat.Text = "Soto"
            F.tbDirP1.Text = "Calle 5 #12"
            F.tbMunP.Text = "Ponce"
            F.tbPaisP.Text = "PR"
            ' FillZipCodes returns how many zip codes it loaded for Ponce; a count above zero
            ' guarantees Rows(0) exists. That row's value is kept to check the prefix of the
            ' stored ZipCode.
            Assert.True(AimFunctions.FillZipCodes(F.UltraCombo1, "Ponce") > 0)
            F.UltraCombo1.ActiveRow = F.UltraCombo1.Rows(0)
            Dim Zip As String = F.UltraCombo1.Value.ToString()
            ' The social security number is typed as nine bare digits and is stored the same way,
            ' 123456789.
            F.mNumSS.Text = "123456789"
            ' Dates are typed as MMddyyyy and stored as yyyyMMdd, so 01152024 is saved as 20240115
            ' and 05201990 as 19900520.
            F.mFechaIng.Text = "01152024"
            F.mFechaNac.Text = "05201990"
            F.tbDep.Text = "TALLER"
            ' The rate typed as 12.50 is read back from TipoHora1 as the number 12.5.
            F.tbTip1.Text = "12.50"
            F.cb1.SelectedIndex = 0
            F.rb1.PerformClick()
            F.CkE2.Checked = True
            ' A car loan of 1,500.00, 50.00 each payroll.
            F.tbPrestOrg1.Text = "1,500.00"
            ' tbRet1 is what becomes Prestamo1Balance; on a new loan it equals the original
            ' 1,500.00, and the thousands comma is accepted.
            F.tbRet1.Text = "1,500.00"
            F.tbPrest1.Text = "50.00"
            F.tbPresDesc1.Text = "Auto"
            ' Direct deposit to a checking account, with prenote.
            F.ub23.PerformClick()
            Assert.True(F.Panel10.Visible)
            F.mNR1.Text = "021000021"
            F.mNR2.Text = "12345678"
            F.ckP1.Checked = True
            F.ckP3.Checked = True
            F.ub25.PerformClick()
            Assert.False(F.Panel10.Visible)
            ' ub5 saves the new employee; the same button reads "Actualizar" once an existing
            ' employee is open.
            F.ub5.PerformClick()
            Assert.Empty(Seen)

            ' Q reads one column of E100 straight from the company database, so each check below
            ' sees what was saved rather than what the form shows.
            Dim Q As Func(Of String, Object) = Function(Col) Scalar("SELECT " & Col & " FROM `" & Db & "`.Empleados WHERE Codigo='E100'")
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Empleados")))
            Assert.Equal("Luis", CStr(Q("Nombre")))
            Assert.Equal("123456789", CStr(Q("SegSoc")))
            Assert.Equal("20240115", CStr(Q("FechaIng")))
            Assert.Equal("19900520", CStr(Q("FechaNac")))
            Assert.StartsWith(Zip, CStr(Q("ZipCode")))
            Assert.Equal("C", CStr(Q("Exencion")))
            Assert.Equal("S", CStr(Q("EstCivil")))
            Assert.StartsWith("Oficinistas y empleados de oficina|8810|", CStr(Q("ClaFondo")))
            Assert.Equal(12.5, CDbl(Q("TipoHora1")))
            ' A new employee is stored with Activo 0, and TotEmpActive counts it, so in this
            ' schema 0 marks an active employee.
            Assert.Equal(0, CInt(Q("Activo")))
            Assert.Equal(1500.0, CDbl(Q("Prestamo1Original")))
            Assert.Equal(1500.0, CDbl(Q("Prestamo1Balance")))
            Assert.Equal(50.0, CDbl(Q("Prestamo1Descontar")))
            ' Saving gives loan slot 1 an id and today's start date, while the unused slot 2 keeps
            ' a NULL id.
            Assert.False(IsDBNull(Q("Prestamo1Id")))
            Assert.Equal(Today.ToString("yyyyMMdd"), CStr(Q("Prestamo1FechaIni")))
            Assert.True(IsDBNull(Q("Prestamo2Id")))
            Assert.Equal("021000021", CStr(Q("PDRutaCuentaE")))
            Assert.Equal("1", CStr(Q("PDDigCuentaE")))
            Assert.Equal("12345678", CStr(Q("PDNumCuentaE")))
            Assert.Equal(1, CInt(Q("PDCKOAhorro")))
            Assert.Equal(1, CInt(Q("PDOkPreNote")))
            Assert.Equal(1L, CLng(Variables.TotEmpActive))
            Assert.Contains("E100", F.ListBox1.Items.Cast(Of Object)().Select(Function(I) I.ToString()))
            ' The loan id is kept so the check after the edit can prove that the update kept the
            ' same loan.
            LoanId = CStr(Q("Prestamo1Id"))

            ' Edit: a payroll already paid carries the old name; the user opens the employee from the list.
            Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, Nombre, ApellidoPat, FechaNM) VALUES ('E100', 'Luis', 'Rivera', '20260110')")
            ' Picking the code in the list opens the employee for editing, filled from the
            ' database.
            ClickItem(F.ListBox1, "E100")
            Assert.Equal("Actualizar", F.ub5.Text)
            Assert.Equal("Luis", F.tbNombre.Text)
            Assert.Equal("123456789", F.mNumSS.Text)
            ' The hire date comes back in the typed MMddyyyy form, not the stored yyyyMMdd form.
            Assert.Equal("01152024", F.mFechaIng.Text)
            Assert.Equal("1,500.00", F.tbPrestOrg1.Text)
            Assert.True(F.ub8.Visible AndAlso F.ub8.Enabled, "ub8 (Inactivar)")
            Assert.True(F.ub19.Visible, "ub19 (Borrar)")
            F.tbNombre.Text = "Luisa"
            F.tbApePat.Text = "Rivas"
            ' Only the balance changes; the original amount and the loan id must stay as saved.
            F.tbRet1.Text = "1,450.00"
            F.ub5.PerformClick()
            Assert.Empty(Seen)
            ' A successful update closes the entry panel.
            Assert.False(F.Panel2.Visible)
        End Using
        ' These reads run after the form is disposed. A count of 1 shows the update replaced E100
        ' rather than adding a row, and the CONCAT shows the new name also reached the payroll
        ' inserted with the old one.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Empleados")))
        Assert.Equal("Luisa", CStr(Scalar("SELECT Nombre FROM `" & Db & "`.Empleados WHERE Codigo='E100'")))
        Assert.Equal("Rivas", CStr(Scalar("SELECT ApellidoPat FROM `" & Db & "`.Empleados WHERE Codigo='E100'")))
        Assert.Equal("20240115", CStr(Scalar("SELECT FechaIng FROM `" & Db & "`.Empleados WHERE Codigo='E100'")))
        Assert.Equal(1450.0, CDbl(Scalar("SELECT Prestamo1Balance FROM `" & Db & "`.Empleados WHERE Codigo='E100'")))
        Assert.Equal(LoanId, CStr(Scalar("SELECT Prestamo1Id FROM `" & Db & "`.Empleados WHERE Codigo='E100'")))
        Assert.Equal("021000021", CStr(Scalar("SELECT PDRutaCuentaE FROM `" & Db & "`.Empleados WHERE Codigo='E100'")))
        Assert.Equal("Luisa Rivas", CStr(Scalar("SELECT CONCAT(Nombre,' ',ApellidoPat) FROM `" & Db & "`.Nominas WHERE CodigoNM='E100'")))
        ' The edit lock is given back.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_record_locks WHERE db_name=@d", "@d", Db)))
    End Sub

    ''' <summary>
    ''' Three active employees are written straight to the table, and one of them gets a payroll.
    ''' The test tries a rename onto a taken code, an inactivation, a plain delete, and a delete
    ''' that must fall back to inactivation.
    ''' </summary>
    <Fact>
    Public Sub EmployeesAreInactivatedAndDeletedButNotOneWithPayrolls()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP) VALUES ('Taller Ríos')")
        ' EmpSort is "000000" plus the code's digit, so I1 gives 0000001. SegSoc is "58" plus
        ' seven characters of a new id, nine characters in all, so each employee gets its own
        ' number.
        For Each Codigo As String In {"I1", "D1", "P1"}
            Exec("INSERT INTO `" & Db & "`.Empleados (Codigo, EmpSort, Nombre, ApellidoPat, SegSoc, Departamento, FechaIng, FechaNac, Activo) " &
                 "VALUES (@c, @s, @c, 'Prueba', @ss, 'TALLER', '20240115', '19900520', 0)", "@c", Codigo, "@s", "000000" & Codigo.Substring(1), "@ss", "58" & NewId().Substring(0, 7))
        Next
        ' The payroll row for P1 is what later keeps P1 from being deleted.
        Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, Nombre, FechaNM, TotalPagos) VALUES ('P1', 'P1', '20260110', 300)")
        OpenCompany(Db)
        ' All three were stored with Activo 0, so all three count as active.
        Assert.Equal(3L, CLng(Variables.TotEmpActive))
        Dim Seen As New List(Of String)
        Using F As New Empleados(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            ' Renaming P1 to I1, a code already taken, is refused with the error and P1 keeps its payroll.
            ClickItem(F.ListBox1, "P1")
            F.ub2.PerformClick()
            F.tbNuevoCod.Text = "I1"
            F.ub10.PerformClick()
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Nominas WHERE CodigoNM='P1'")))
            Assert.StartsWith("RenvoDor", Assert.Single(Seen))
            ' Seen is emptied so the order check further down holds only the three messages of the
            ' inactivate and delete steps.
            Seen.Clear()
            ' Inactivate I1 (ub8, "Si").
            ClickItem(F.ListBox1, "I1")
            Assert.True(F.Panel2.Visible)
            ' Inactivating answers "Si" and closes the entry panel.
            F.ub8.PerformClick()
            Assert.False(F.Panel2.Visible)
            ' Delete D1, which has no payrolls (ub19, "Si").
            ClickItem(F.ListBox1, "D1")
            F.ub19.PerformClick()
            ' P1 has a payroll: it is not deleted, only inactivated when the user accepts.
            ClickItem(F.ListBox1, "P1")
            F.ub19.PerformClick()
            ' There is one message per action, in order: the inactivation of I1, the deletion of
            ' D1, and the fallback inactivation of P1.
            Assert.Equal({"ContEstaSegDesac", "ContEstaSegBorrar", "ContInactivarOK"}, Seen.ToArray())
            ' The list ends empty because D1 is gone and I1 and P1 are now inactive.
            Assert.Empty(F.ListBox1.Items)
        End Using
        ' Activo 1 marks inactive. I1 and P1 make TotEmpInactive 2 and TotEmpActive 0, and P1's
        ' payroll is untouched.
        Assert.Equal(1, CInt(Scalar("SELECT Activo FROM `" & Db & "`.Empleados WHERE Codigo='I1'")))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Empleados WHERE Codigo='D1'")))
        Assert.Equal(1, CInt(Scalar("SELECT Activo FROM `" & Db & "`.Empleados WHERE Codigo='P1'")))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Nominas WHERE CodigoNM='P1'")))
        Assert.Equal(0L, CLng(Variables.TotEmpActive))
        Assert.Equal(2L, CLng(Variables.TotEmpInactive))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_record_locks WHERE db_name=@d", "@d", Db)))
    End Sub

    ''' <summary>
    ''' Each save fixes the previous fault and adds a new one, so every attempt must be refused with
    ''' its own single message. Afterwards the table must still hold only A1, unchanged.
    ''' </summary>
    <Fact>
    Public Sub IncompleteOrRepeatedEmployeeIsRefused()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP) VALUES ('Taller Ríos')")
        Exec("INSERT INTO `" & Db & "`.Empleados (Codigo, EmpSort, Nombre, ApellidoPat, SegSoc, Departamento, FechaIng, FechaNac, Activo) " &
             "VALUES ('A1', '0000001', 'Ana', 'Ortiz', '111223333', 'TALLER', '20200101', '19800101', 0)")
        OpenCompany(Db)
        Dim Seen As New List(Of String)
        ' Every message is answered with "OK", so the form stays open for the next attempt.
        Using F As New Empleados(), R = Reply(Seen, "OK")
            F.Show()
            F.ub1.PerformClick()
            F.tbCodigo.Text = "B2"
            F.tbNombre.Text = "Beto"
            F.tbApePat.Text = "Cruz"
            F.tbDirP1.Text = "Calle 1"
            F.tbMunP.Text = "Ponce"
            F.tbPaisP.Text = "PR"
            AimFunctions.FillZipCodes(F.UltraCombo1, "Ponce")
            F.UltraCombo1.ActiveRow = F.UltraCombo1.Rows(0)
            ' Five digits are too few for a social security number, which gives EmpFaltaSS.
            F.mNumSS.Text = "12345"
            F.mFechaIng.Text = "01152024"
            F.mFechaNac.Text = "05201990"
            F.tbDep.Text = "TALLER"
            F.tbTip1.Text = "10.00"
            F.cb1.SelectedIndex = 0
            F.rb2.PerformClick()
            F.CkE1.Checked = True
            F.ub5.PerformClick()
            ' Born after being hired.
            F.mNumSS.Text = "444556666"
            ' A birth date of 02/01/2024 is after the 01/15/2024 hire date, which gives
            ' FechaNacMal.
            F.mFechaNac.Text = "02012024"
            F.ub5.PerformClick()
            ' No hourly rate.
            F.mFechaNac.Text = "05201990"
            ' An empty hourly rate gives EmpFaltaTipoHora.
            F.tbTip1.Text = ""
            F.ub5.PerformClick()
            ' The social security number of A1.
            F.tbTip1.Text = "10.00"
            ' A1's stored number 111223333 gives DuplicateEmpSS.
            F.mNumSS.Text = "111223333"
            F.ub5.PerformClick()
            ' The code of A1.
            F.mNumSS.Text = "444556666"
            ' A1's code gives CodigoYaExiste.
            F.tbCodigo.Text = "A1"
            F.ub5.PerformClick()
            ' Direct deposit with a routing number short of 9 digits stays open.
            F.ub23.PerformClick()
            ' An eight-digit routing number gives ErrorPagDirEmp, and the panel stays open.
            F.mNR1.Text = "02100002"
            F.mNR2.Text = "12345678"
            F.ckP1.Checked = True
            F.ckP3.Checked = True
            F.ub25.PerformClick()
            Assert.True(F.Panel10.Visible)
            Assert.Equal({"EmpFaltaSS", "FechaNacMal", "EmpFaltaTipoHora", "DuplicateEmpSS", "CodigoYaExiste", "ErrorPagDirEmp"}, Seen.ToArray())
            ' The check for a repeated code leaves Variables.valor1 holding that code, A1.
            Assert.Equal("A1", CStr(Variables.valor1))
        End Using
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Empleados")))
        Assert.Equal("Ana", CStr(Scalar("SELECT Nombre FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
    End Sub

    ''' <summary>
    ''' L1 owes 450 on a 1,500 loan that started 20250301. Liquidating it must write a
    ''' PrestamosLiquidados record and empty loan slot 1.
    ''' </summary>
    <Fact>
    Public Sub LoanPaidOffByTheEmployeeIsLiquidated()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP) VALUES ('Taller Ríos')")
        Dim LoanId As String = Guid.NewGuid().ToString()
        Exec("INSERT INTO `" & Db & "`.Empleados (Codigo, EmpSort, Nombre, ApellidoPat, SegSoc, Departamento, FechaIng, FechaNac, Activo, " &
             "Prestamo1Original, Prestamo1Balance, Prestamo1Descontar, Prestamo1Descripcion, Prestamo1Id, Prestamo1FechaIni) " &
             "VALUES ('L1', '0000001', 'Lola', 'Vega', '581234567', 'TALLER', '20240115', '19900520', 0, 1500, 450, 50, 'Auto', @id, '20250301')", "@id", LoanId)
        OpenCompany(Db)
        Dim Seen As New List(Of String)
        ' The form's questions are answered with "Dir" or "Sí", and the three messages are kept in
        ' order.
        Using F As New Empleados(), R = Reply(Seen, "Dir", "Sí")
            F.Show()
            ClickItem(F.ListBox1, "L1")
            Assert.Equal("450.00", F.tbRet1.Text)
            ' ub27 is enabled because slot 1 holds a balance; ub28 stays disabled because slot 2
            ' is empty.
            Assert.True(F.ub27.Enabled, "ub27 (Liquidar préstamo 1)")
            Assert.False(F.ub28.Enabled)
            F.ub27.PerformClick()
            ' The three messages are shown in order: the pending balance, the employee's payment
            ' for the balance, and the confirmation that the loan was liquidated.
            Assert.Equal(3, Seen.Count)
            Assert.Contains("Balance pendiente", Seen(0))
            Assert.Contains("Pago por el Empleado para Saldo", Seen(1))
            Assert.Contains("liquidado correctamente", Seen(2))
            ' After liquidation the form shows a zero balance, and the button cannot be used
            ' again.
            Assert.Equal("0.00", F.tbRet1.Text)
            Assert.False(F.ub27.Enabled)
        End Using
        ' The amount liquidated is the outstanding 450, not the original 1,500. FechaInicio is
        ' copied from Prestamo1FechaIni, and Usuario is the signed-in user.
        Assert.Equal(450.0, CDbl(Scalar("SELECT CantidadLiquidada FROM `" & Db & "`.PrestamosLiquidados WHERE PrestamoId=@id", "@id", LoanId)))
        Assert.Equal(1500.0, CDbl(Scalar("SELECT CantidadOriginal FROM `" & Db & "`.PrestamosLiquidados WHERE PrestamoId=@id", "@id", LoanId)))
        Assert.Equal(1, CInt(Scalar("SELECT Motivo FROM `" & Db & "`.PrestamosLiquidados WHERE PrestamoId=@id", "@id", LoanId)))
        Assert.Equal("20250301", CStr(Scalar("SELECT FechaInicio FROM `" & Db & "`.PrestamosLiquidados WHERE PrestamoId=@id", "@id", LoanId)))
        Assert.Equal(User, CStr(Scalar("SELECT Usuario FROM `" & Db & "`.PrestamosLiquidados WHERE PrestamoId=@id", "@id", LoanId)))
        ' The employee's balance drops to 0 and Prestamo1Id returns to NULL, so slot 1 is free for
        ' a new loan.
        Assert.Equal(0.0, CDbl(Scalar("SELECT Prestamo1Balance FROM `" & Db & "`.Empleados WHERE Codigo='L1'")))
        Assert.True(IsDBNull(Scalar("SELECT Prestamo1Id FROM `" & Db & "`.Empleados WHERE Codigo='L1'")))
    End Sub

    ''' <summary>
    ''' A1 and B2 are entered one after the other on the same form. B2's boxes are left empty, and
    ''' none of A1's deductions, bank data, salary, extra tax or vacation table may carry over to
    ''' B2.
    ''' </summary>
    <Fact>
    Public Sub SecondNewEmployeeIsSavedWithOnlyItsOwnDeductionsAndBankData()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP) VALUES ('Taller Ríos')")
        OpenCompany(Db)
        Dim Seen As New List(Of String)
        ' Whenever the vacation table opens, the handler fills its six boxes and accepts the table
        ' with ub3, so A1's Vac1 is stored starting with "<d1.00>".
        Using F As New Empleados(), R = Reply(Seen, "Si", "Sí"),
              Tabla = WhenShown(Of EditarTablaVacEnf)(Sub(T)
                                                          T.tbVac1A.Text = "1.00" : T.tbVac2A.Text = "100" : T.tbVac3A.Text = "0"
                                                          T.tbVac4A.Text = "0" : T.tbVac5A.Text = "0" : T.tbVac6A.Text = "0"
                                                          T.ub3.PerformClick()
                                                      End Sub)
            F.Show()
            ' A1 with a weekly salary, extra income tax, two fixed deductions, direct deposit and its own
            ' vacation table; then B2, whose boxes are left empty.
            For Each Cod As String In {"A1", "B2"}
                F.ub1.PerformClick()
                F.tbCodigo.Text = Cod
                F.tbNombre.Text = "Emp" & Cod
                F.tbApePat.Text = "Cruz"
                F.tbDirP1.Text = "Calle 1"
                F.tbMunP.Text = "Ponce"
                F.tbPaisP.Text = "PR"
                AimFunctions.FillZipCodes(F.UltraCombo1, "Ponce")
                F.UltraCombo1.ActiveRow = F.UltraCombo1.Rows(0)
                ' Each employee gets its own social security number, so B2 is not refused as a
                ' duplicate of A1.
                F.mNumSS.Text = If(Cod = "A1", "581112222", "583334444")
                F.mFechaIng.Text = "01152024"
                F.mFechaNac.Text = "05201990"
                F.tbDep.Text = "TALLER"
                F.tbTip1.Text = "10.00"
                F.cb1.SelectedIndex = 0
                F.rb1.PerformClick()
                F.CkE2.Checked = True
                If Cod = "A1" Then
                    F.tbDed1.Text = "15.00"
                    F.tbDedDesc1.Text = "Uniforme"
                    ' "1,250.00" is read as 1250, which is checked as DedFija2.
                    F.tbDed2.Text = "1,250.00"
                    F.tbDedDesc2.Text = "Herramientas"
                    F.ub23.PerformClick()
                    F.mNR1.Text = "021000021"
                    F.mNR2.Text = "12345678"
                    F.ckP1.Checked = True
                    F.ckP3.Checked = True
                    F.ub25.PerformClick()
                    F.tbSueldoSem.Text = "500.00"
                    F.tbCantIncTx.Text = "10.00"
                    ' ub14 brings up the vacation table that the handler above fills and accepts.
                    F.ub14.PerformClick()
                End If
                F.ub5.PerformClick()
            Next
            Assert.Empty(Seen)
        End Using
        ' Q reads one column of the given code, passing the code as a parameter.
        Dim Q As Func(Of String, String, Object) = Function(Col, Cod) Scalar("SELECT " & Col & " FROM `" & Db & "`.Empleados WHERE Codigo=@c", "@c", Cod)
        Assert.Equal(15.0, CDbl(Q("DedFija1", "A1")))
        Assert.Equal(1250.0, CDbl(Q("DedFija2", "A1")))
        Assert.Equal("021000021", CStr(Q("PDRutaCuentaE", "A1")))
        Assert.Equal(0.0, CDbl(Q("DedFija1", "B2")))
        Assert.Equal(0.0, CDbl(Q("DedFija2", "B2")))
        ' Convert.ToString turns a NULL into "", so both NULL and empty bank fields pass this
        ' check.
        Assert.Equal("", Convert.ToString(Q("PDRutaCuentaE", "B2")))
        Assert.Equal("", Convert.ToString(Q("PDNumCuentaE", "B2")))
        Assert.Equal(10.0, CDbl(Q("EmpCantAdic", "A1")))
        Assert.StartsWith("<d1.00>", CStr(Q("Vac1", "A1")))
        Assert.Equal(0.0, CDbl(Q("SueldoSem", "B2")))
        Assert.Equal(0.0, CDbl(Q("EmpCantAdic", "B2")))
        Assert.Equal("", Convert.ToString(Q("Vac1", "B2")))
        ' The weekly run pays each its own salary.
        PayDb = Db
        Try
            Using Msg = PayMessages(Seen)
                ' The weekly run of 2026-01-09 must prefill A1's 500.00 salary and give B2 none.
                ' B2 gets 8 hours instead so that its line can still be entered.
                Dim N As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                N.dtFecha.Value = New Date(2026, 1, 9)
                N.cbTipo.SelectedIndex = 0
                EnterLine(N, "A1", Sub() Assert.Equal(500D, CDec(N.unSueldo.Value)))
                EnterLine(N, "B2", Sub()
                                       Assert.Equal(0D, CDec(N.unSueldo.Value))
                                       N.unHrsS0.Value = 8D
                                   End Sub)
            End Using
        Finally
            ' The payroll program is closed even when an assertion fails, so later tests do not
            ' start with it open.
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        ' Line reads the stored payroll line, showing that each employee was paid only its own
        ' weekly salary.
        Assert.Equal(500D, Line("A1", "20260109", "SueldosSem"))
        Assert.Equal(0D, Line("B2", "20260109", "SueldosSem"))
    End Sub

    ''' <summary>A click on a code of the employee list, as the user gives it.</summary>
    Private Shared Sub ClickItem(list As ListBox, codigo As String)
        list.SelectedItem = codigo
        ' This fails before the click when the code is not in the list, since the selection would
        ' then stay where it was.
        Assert.Equal(codigo, CStr(list.SelectedItem))
        ' Setting SelectedItem does not raise Click, so the protected Control.OnClick is invoked
        ' by reflection to raise the Click event that the form reacts to.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

End Class
