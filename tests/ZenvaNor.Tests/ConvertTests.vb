Imports Microsoft.Data.Sqlite
Imports ZenvaNor

' Converting an old company file (SQLite .nmd) into a MariaDB company of the tenant, as
' CrearEditarComp.ConvertirCompania runs it: ConvertScr with the tenant, "Seleccionar Compañía" (ub3,
' the file dialog), "Convertir" (ub2), answering its questions with "Sí".
Public Class ConvertTests

    ''' <summary>
    ''' Converts one prepared old file and checks, table by table, what is copied, reshaped,
    ''' repaired or dropped, and that the file itself is not changed.
    ''' </summary>
    <Fact>
    Public Sub OldCompanyFileBecomesTheTenantsCompany()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        StartProgram()
        Dim Archivo As String = OldCompanyFile("Colmado Ñeco " & NewId())
        ' The expected name is the file name without .nmd, cleaned but not lowercased, unlike the
        ' editor's schema name.
        Dim Db As String = AimFunctions.CleanCompanyName(IO.Path.GetFileNameWithoutExtension(Archivo))
        Dim Seen As New List(Of String)
        ' The PickFile timer answers the file dialog while it is open; disposing it at the end of
        ' the Using stops it.
        Using C As New ConvertUtility.ConvertScr(), R = Reply(Seen, "Si", "Sí"), P = PickFile(Archivo)
            ' The converter is tied to the signed-in tenant, which the ownership check in the
            ' other-tenant test depends on.
            C.SetDataOfCompany(LoginScreen.TenantActual)
            C.Show()
            ' The timer types the path into the dialog, and the label then shows the name the
            ' database will get.
            C.ub3.PerformClick()
            Assert.Equal(Db, C.lbNombreUsar.Text)
            C.ub2.PerformClick()
            Assert.Equal("Salir", C.ub4.Text)
            ' Checking ck01 before ub4 asks the program to open the converted company, which
            ' getOpenOrNot and getNameToOpen then confirm.
            C.ck01.Checked = True
            C.ub4.PerformClick()
            Assert.True(CBool(C.getOpenOrNot()), String.Join(" | ", Seen))
            Assert.Equal(Db, CStr(C.getNameToOpen()))
        End Using
        ' Seen must hold no entry that starts with RenvoDor or contains MessageBox; the
        ' other-tenant test shows its refusal arrives with that prefix.
        Assert.DoesNotContain(Seen, Function(S) S.StartsWith("RenvoDor") OrElse S.Contains("MessageBox"))

        Assert.Equal(Tenant, CStr(Scalar("SELECT tenant_key FROM nm_admin.nm_companies WHERE db_name=@d AND active=1", "@d", Db)))
        ' SysData: the vacation and sick formulas are the standard file's, PerPosicion cut to 20.
        Assert.Equal("Colmado Ñeco", CStr(Scalar("SELECT SysNomP FROM `" & Db & "`.SysData")))
        ' The old SysData held hour formulas such as <h8:00>, but the converted company gets the
        ' standard day formulas instead, and SysEnf2 is empty although the file had <h4:00>.
        Assert.Equal("<d0.50><tm130><tn000><em000><en011><a240>", CStr(Scalar("SELECT SysVac1 FROM `" & Db & "`.SysData")))
        Assert.Equal("<d1.25><tm130><tn000><em180><en000><a240>", CStr(Scalar("SELECT SysVac4 FROM `" & Db & "`.SysData")))
        Assert.Equal("<d1.00><tm130><tn000><em000><en000><a120>", CStr(Scalar("SELECT SysEnf1 FROM `" & Db & "`.SysData")))
        Assert.Equal("", CStr(Scalar("SELECT SysEnf2 FROM `" & Db & "`.SysData")))
        ' "Gerente de Operaciones Generales" keeps only its first 20 characters, "Gerente de
        ' Operacion".
        Assert.Equal("Gerente de Operacion", CStr(Scalar("SELECT PerPosicion FROM `" & Db & "`.SysData")))
        ' Empleados: hours formulas become days at 8 hours a day, EmpSort padded.
        Assert.Equal("<d1.50><tm115>", CStr(Scalar("SELECT Vac1 FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
        ' Hours become days at 8 hours a day, rounded to two places: <h12:00> gives 12/8 = 1.50
        ' and <h4:30> gives 4.5/8 = 0.5625, stored as 0.56; other tags such as <tm115> and <a240>
        ' are kept.
        Assert.Equal("<d0.56><a240>", CStr(Scalar("SELECT Enf1 FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
        ' A NULL formula in the file becomes an empty string.
        Assert.Equal("", CStr(Scalar("SELECT Vac2 FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
        ' EmpSort "42" is left-padded with zeros to seven characters.
        Assert.Equal("0000042", CStr(Scalar("SELECT EmpSort FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
        ' Nominas: DedAdic4/5 are the loans, the 2026 Medicare subject wages repaired, 2025 left alone.
        Assert.Equal(25.0, CDbl(Scalar("SELECT Prestamo1 FROM `" & Db & "`.Nominas WHERE NumeroCheque='1001'")))
        ' DedAdic4 (25) becomes Prestamo1 and DedAdic5 (10) becomes Prestamo2.
        Assert.Equal(10.0, CDbl(Scalar("SELECT Prestamo2 FROM `" & Db & "`.Nominas WHERE NumeroCheque='1001'")))
        ' Cheque 1001 of 2026 with EmpAgrNS 0 gets its 500 of TotalPagos in TotSujMR; cheque 1002
        ' with EmpAgrNS 1 gets its 400 in TotSujMA instead; cheque 0901 of 2025 stays at 0.
        Assert.Equal(500.0, CDbl(Scalar("SELECT TotSujMR FROM `" & Db & "`.Nominas WHERE NumeroCheque='1001'")))
        Assert.Equal(0.0, CDbl(Scalar("SELECT TotSujMA FROM `" & Db & "`.Nominas WHERE NumeroCheque='1001'")))
        Assert.Equal(400.0, CDbl(Scalar("SELECT TotSujMA FROM `" & Db & "`.Nominas WHERE NumeroCheque='1002'")))
        Assert.Equal(0.0, CDbl(Scalar("SELECT TotSujMR FROM `" & Db & "`.Nominas WHERE NumeroCheque='1002'")))
        Assert.Equal(0.0, CDbl(Scalar("SELECT TotSujMR FROM `" & Db & "`.Nominas WHERE NumeroCheque='0901'")))
        ' All three cheques are carried over, including the one from 2025.
        Assert.Equal(3L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Nominas")))
        Assert.Equal(1200.0, CDbl(Scalar("SELECT p9Dep01 FROM `" & Db & "`.F940PR")))
        ' The old Totales row is not carried over.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Totales")))
        ' PMDat: the 2024 row of the file already there is not doubled; the later years are added.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.PMDat WHERE LEFT(PMFecha,4)='2024'")))
        ' Because the file's 2024 row equals the program's, it appears once, and 2026 comes from
        ' the program's table with a maximum of 184500.
        Assert.Equal(184500.0, CDbl(Scalar("SELECT PMMSSo FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
        ' The file itself is left as it was.
        Using Cn As New SqliteConnection("Data Source=" & Archivo & ";Pooling=False")
            Cn.Open()
            Using Cmd As New SqliteCommand("SELECT TotSujMR FROM Nominas WHERE NumeroCheque='1001'", Cn)
                Assert.Equal(0.0, CDbl(Cmd.ExecuteScalar()))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CompanyOfAnotherTenantIsNotConverted()
        Dim Other As String = ""
        Dim OtherUser As String = NewTenant(Other)
        Dim OtherDb As String = NewCompany(Other, OtherUser)
        ' The SysData row marks the other company, so any overwrite would show in the final check.
        Exec("INSERT INTO `" & OtherDb & "`.SysData (SysNomP) VALUES ('Suya')")
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        StartProgram()
        ' The old file carries the name of the other tenant's database.
        Dim Archivo As String = OldCompanyFile(OtherDb)
        Dim Seen As New List(Of String)
        Using C As New ConvertUtility.ConvertScr(), R = Reply(Seen, "Si", "Sí"), P = PickFile(Archivo)
            C.SetDataOfCompany(LoginScreen.TenantActual)
            C.Show()
            C.ub3.PerformClick()
            Assert.Equal(OtherDb, C.lbNombreUsar.Text)
            C.ub2.PerformClick()
            Assert.Equal("Salir", C.ub4.Text)
            C.ck01.Checked = True
            C.ub4.PerformClick()
            ' After the refusal, ck01 does not lead to opening anything.
            Assert.False(CBool(C.getOpenOrNot()))
        End Using
        Assert.Contains(Seen, Function(S) S.StartsWith("RenvoDor") AndAlso S.Contains("pertenece a otro cliente"))
        ' The already-exists question is never reached, because ownership is checked before it.
        Assert.DoesNotContain("YaExisteCompania", Seen)
        Assert.Equal(Other, CStr(Scalar("SELECT tenant_key FROM nm_admin.nm_companies WHERE db_name=@d", "@d", OtherDb)))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_companies WHERE tenant_key=@t", "@t", Tenant)))
        Assert.Equal("Suya", CStr(Scalar("SELECT SysNomP FROM `" & OtherDb & "`.SysData")))
        ' The other company's Empleados stays empty, so no row from the file was written into it.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM `" & OtherDb & "`.Empleados")))
    End Sub

    <Fact>
    Public Sub CompanyConvertedBeforeIsKeptOnNoAndReplacedOnSi()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        StartProgram()
        Dim Archivo As String = OldCompanyFile("Colmado Otra Vez " & NewId())
        Dim Db As String = AimFunctions.CleanCompanyName(IO.Path.GetFileNameWithoutExtension(Archivo))
        Dim Seen As New List(Of String)
        ' The first pass creates the database, the second answers No and the third answers Si.
        For Each Respuesta As String In {"", "No", "Si"}
            ' Only the YaExisteCompania answer changes from pass to pass; the other questions
            ' always get a yes.
            Using C As New ConvertUtility.ConvertScr(), R = Reply(Seen, "YaExisteCompania=" & Respuesta, "Sí", "Si"), P = PickFile(Archivo)
                C.SetDataOfCompany(LoginScreen.TenantActual)
                C.Show()
                C.ub3.PerformClick()
                C.ub2.PerformClick()
            End Using
            ' After the first conversion an employee is renamed, so that a later replacement can
            ' be detected.
            If Respuesta = "" Then Exec("UPDATE `" & Db & "`.Empleados SET Nombre='Cambiada' WHERE Codigo='A1'")
            If Respuesta = "No" Then Assert.Equal("Cambiada", CStr(Scalar("SELECT Nombre FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
        Next
        ' The question comes on the second and third passes only, not on the first.
        Assert.Equal(2, Seen.Where(Function(S) S = "YaExisteCompania").Count())
        ' After Si the file's data is back ("Ana"), with its two employees not doubled.
        Assert.Equal("Ana", CStr(Scalar("SELECT Nombre FROM `" & Db & "`.Empleados WHERE Codigo='A1'")))
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.Empleados")))
        ' Replacing the database does not add a second registry row.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_companies WHERE db_name=@d AND tenant_key=@t", "@d", Db, "@t", Tenant)))
    End Sub

    ''' <summary>
    ''' While it runs, the program's file dialog ("Seleccionar Compañía") gets the file typed in its name
    ''' box and "Open" clicked.
    ''' </summary>
    Private Shared Function PickFile(path As String) As IDisposable
        ' A WinForms timer ticks on the UI thread, so it still runs while the dialog's own message
        ' loop is running.
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 150}
        AddHandler Tick.Tick,
            Sub()
                ' OpenForms is copied first, because clicking Open closes the dialog and changes
                ' the collection.
                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If F.GetType().Name <> "DialogForm" OrElse Not F.Visible Then Continue For
                    ' The visible editable combo box is taken as the file-name box.
                    Dim Boxes = Descendants(F).OfType(Of ComboBox)().Where(Function(B) B.Visible AndAlso B.DropDownStyle = ComboBoxStyle.DropDown).ToList()
                    ' The "&" is removed so a mnemonic in the button text does not stop the match.
                    Dim Open = Descendants(F).OfType(Of Button)().FirstOrDefault(Function(B) B.Text.Replace("&", "") = "Open")
                    ' Until both controls exist, the tick does nothing and the next one tries
                    ' again.
                    If Boxes.Count = 0 OrElse Open Is Nothing Then Continue For
                    Boxes(0).Text = path
                    Open.PerformClick()
                Next
            End Sub
        Tick.Start()
        ' The timer is returned as IDisposable so that a Using block stops it.
        Return Tick
    End Function

    ''' <summary>
    ''' Walks depth-first, yielding each control before its children.
    ''' </summary>
    Private Shared Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each C As Control In parent.Controls
            Yield C
            For Each D In Descendants(C)
                Yield D
            Next
        Next
    End Function

    ''' <summary>An old company file with the tables and columns the converter reads, a few rows each.</summary>
    Private Shared Function OldCompanyFile(name As String) As String
        ' A new temp folder for each call lets the file be named exactly name & ".nmd", since that
        ' name becomes the database name.
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "tcomp_" & NewId())
        IO.Directory.CreateDirectory(Folder)
        Dim Archivo As String = IO.Path.Combine(Folder, name & ".nmd")
        ' The 2024 rates of the old file are the 2024 line of the program's rates table.
        Dim Tabla2024 As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Zenvorio", "Aim.nmbo", "AimDefTable", "Aim_Maximos_File.nbo")).First(Function(L) L.StartsWith("2024|"))
        Using Cn As New SqliteConnection("Data Source=" & Archivo & ";Pooling=False")
            Cn.Open()
            For Each Sql As String In {
                "CREATE TABLE SysData (SysNomP TEXT, SysVac1 TEXT, SysVac2 TEXT, SysVac3 TEXT, SysVac4 TEXT, SysEnf1 TEXT, SysEnf2 TEXT, SysEnf3 TEXT, SysEnf4 TEXT, PerPosicion TEXT)",
                "INSERT INTO SysData VALUES ('Colmado Ñeco', '<h8:00>', '<h10:00>', '<h12:00>', '<h16:00>', '<h8:00>', '<h4:00>', '<h4:00>', '<h4:00>', 'Gerente de Operaciones Generales')",
                "CREATE TABLE Empleados (Codigo TEXT, Nombre TEXT, Activo INTEGER, EmpSort TEXT, Vac1 TEXT, Vac2 TEXT, Enf1 TEXT)",
                "INSERT INTO Empleados VALUES ('A1', 'Ana', 0, '42', '<h12:00><tm115>', NULL, '<h4:30><a240>')",
                "INSERT INTO Empleados VALUES ('B2', 'Beto', 1, '7', '', '', '')",
                "CREATE TABLE Nominas (pid INTEGER PRIMARY KEY, CodigoNM TEXT, NumeroCheque TEXT, FechaNM TEXT, TotalPagos REAL, DedMedicare REAL, TotSujMR REAL, TotSujMA REAL, EmpAgrNS INTEGER, DedAdic4 REAL, DedAdic5 REAL, ComDedAdic4 TEXT, UserDefineCant REAL)",
                "INSERT INTO Nominas VALUES (1, 'A1', '1001', '20260115', 500, 7.25, 0, 0, 0, 25, 10, 'Prestamo auto', 0)",
                "INSERT INTO Nominas VALUES (2, 'B2', '1002', '20260115', 400, 5.80, 0, 0, 1, 0, 0, '', 0)",
                "INSERT INTO Nominas VALUES (3, 'A1', '0901', '20251215', 500, 7.25, 0, 0, 0, 0, 0, '', 0)",
                "CREATE TABLE F940PR (p9Ano INTEGER, p9Dep01 REAL, pNumSub TEXT)",
                "INSERT INTO F940PR VALUES (2025, 1200, 'X-1')",
                "CREATE TABLE PMDat (PMFecha TEXT, PMPssE REAL, PMPssP REAL, PMPMeE REAL, PMPMeP REAL, PMPIcE REAL, PMPIcP REAL, PDesEst REAL, PDesFed REAL, PMPSch REAL, PMMSSo REAL, PMMDes REAL, PMMInc REAL)",
                "INSERT INTO PMDat VALUES ('20240101'," & Tabla2024.Substring(5).Replace("|", ",") & ")",
                "CREATE TABLE Totales (Codigo TEXT, Total REAL)",
                "INSERT INTO Totales VALUES ('A1', 1)"}
                Using Cmd As New SqliteCommand(Sql, Cn)
                    Cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return Archivo
    End Function

End Class
