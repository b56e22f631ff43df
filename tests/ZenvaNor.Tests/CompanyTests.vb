Imports ZenvaNor

' Creating a company: an admin with no company gets CrearEditarComp (MdiMain.InicializarCompaniaPorUsuario),
' fills it and clicks "Crear Compañía" (ub1), answering the program's questions with "Si". Opened
' again on the open company, the editor loads it for editing and saves it with "Actualizar Datos" (ub1).
Public Class CompanyTests

    ''' <summary>
    ''' Starts from a signed-in program with no company open, and checks that a single create click
    ''' writes the schema, its one SysData row and its rates, registers the company with a backup
    ''' plan, and leaves it open.
    ''' </summary>
    <Fact>
    Public Sub AdminWithoutCompanyCreatesOneFromTheEditor()
        ' Tenant starts empty, and the later queries match it against tenant_key, so NewTenant
        ' hands the new tenant's key back through this variable.
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        StartProgram()
        ' Clearing CompOn and UCom gives the no-company state that makes the editor open in create
        ' mode; the asserts at the end show that the creation sets both again.
        Variables.CompOn = False
        Variables.UCom = ""
        Variables.i3 = 0
        ' NewId makes the name unique on each run, so the schema derived from it cannot collide
        ' with one left by an earlier run.
        Dim Nombre As String = "Panadería Ñoño " & NewId()
        ' The expected schema name is built the same way the program builds it, lowercased, so the
        ' information_schema query can find it.
        Dim Db As String = LCase(AimFunctions.CleanCompanyName(Nombre))
        Dim Seen As New List(Of String)
        Using F As New CrearEditarComp(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            ' The year's rates come from the table file in create mode.
            Assert.Equal("184,500", F.tbMaxSS.Text)
            F.tbNomCom.Text = Nombre
            F.tbDirP1.Text = "Calle Luna 12"
            F.tbMunP.Text = "Ponce"
            F.tbPaisP.Text = "PR"
            ' Typing the town fills its zips (tbMun_KeyUp); the user picks the first.
            Assert.True(AimFunctions.FillZipCodes(F.UltraCombo1, F.tbMunP.Text) > 0)
            ' Row 0 is picked instead of a fixed zip, so the test does not depend on which zips
            ' the town has; the picked text is kept to compare with the stored SysZipF.
            F.UltraCombo1.ActiveRow = F.UltraCombo1.Rows(0)
            Dim Zip As String = F.UltraCombo1.Text.Trim()
            ' ub3 fills the physical address from the postal one; without it the save stops with
            ' CEFaltaAlgoDirF, as the refusal test shows.
            F.ub3.PerformClick()
            F.mNumPat.Text = "660123456"
            F.tbEmail.Text = "panaderia@example.com"
            ' rb3 selects the entity type that is stored as SysTipoEnt = 3.
            F.rb3.PerformClick()
            F.tbPerCont.Text = "Ana Ríos"
            F.ub1.PerformClick()
            ' Creation may finish after the click returns, so the test polls for the success key
            ' up to a limit of 30 and reports every key seen if it never arrives.
            Assert.True(WaitFor(Function() Seen.Contains("CompCreadaExito"), 30), String.Join(" | ", Seen))
            ' The exact array requires the internal-name notice before the success message, with
            ' no other message raised.
            Assert.Equal({"MostrarNombreInterno", "CompCreadaExito"}, Seen.ToArray())

            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME=@d", "@d", Db)))
            Assert.Equal(Nombre, CStr(Scalar("SELECT SysNomP FROM `" & Db & "`.SysData")))
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.SysData")))
            Assert.Equal("Ponce", CStr(Scalar("SELECT SysCiuF FROM `" & Db & "`.SysData")))
            ' StartsWith lets the stored value carry more after the zip text picked in the combo.
            Assert.StartsWith(Zip, CStr(Scalar("SELECT SysZipF FROM `" & Db & "`.SysData")))
            Assert.Equal(3, CInt(Scalar("SELECT SysTipoEnt FROM `" & Db & "`.SysData")))
            Assert.True(CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.PMDat")) > 0)
            ' The company must be registered as active under this tenant with the typed name as
            ' display_name, and it must get the BASICO backup plan.
            Assert.Equal(Nombre, CStr(Scalar("SELECT display_name FROM nm_admin.nm_companies WHERE tenant_key=@t AND db_name=@d AND active=1", "@t", Tenant, "@d", Db)))
            Assert.Equal("BASICO", CStr(Scalar("SELECT p.plan FROM nm_admin.nm_backup_plans p JOIN nm_admin.nm_companies c ON c.id=p.company_id WHERE c.db_name=@d", "@d", Db)))
            Assert.Equal(Db, Variables.UCom)
            Assert.True(Variables.CompOn)
            Assert.Equal(Nombre, FilesDef.SysDatos.sNombrePat)
        End Using
    End Sub

    ''' <summary>
    ''' Each incomplete save must stop at its first missing item with exactly one message, and
    ''' nothing may be created.
    ''' </summary>
    <Fact>
    Public Sub IncompleteCompanyIsRefusedAndNothingIsCreated()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        StartProgram()
        Variables.CompOn = False
        Variables.UCom = ""
        Dim Nombre As String = "Ferretería " & NewId()
        Dim Db As String = LCase(AimFunctions.CleanCompanyName(Nombre))
        Dim Seen As New List(Of String)
        Using F As New CrearEditarComp(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            ' No name at all.
            F.ub1.PerformClick()
            ' A name and a postal address, but no physical address.
            F.tbNomCom.Text = Nombre
            ' Only the postal address is filled; ub3 is not clicked, so the physical address stays
            ' empty.
            F.tbDirP1.Text = "Calle Sol 3"
            F.tbMunP.Text = "Ponce"
            F.tbPaisP.Text = "PR"
            ' The count of zips is not checked here; only row 0 is needed.
            AimFunctions.FillZipCodes(F.UltraCombo1, "Ponce")
            F.UltraCombo1.ActiveRow = F.UltraCombo1.Rows(0)
            F.ub1.PerformClick()
            ' Both addresses, a malformed e-mail.
            F.ub3.PerformClick()
            ' "ventas@" has no domain after the @, which gives CEFaltaEmail.
            F.tbEmail.Text = "ventas@"
            F.ub1.PerformClick()
            ' A rate wiped out.
            F.tbEmail.Text = ""
            ' The e-mail is emptied, not corrected, yet no CEFaltaEmail follows, so an empty
            ' e-mail passes; the emptied tbPorcMedE rate gives CEFaltaPorciento.
            F.tbPorcMedE.Text = ""
            F.ub1.PerformClick()
        End Using
        ' Four clicks give four keys, one each, in this order.
        Assert.Equal({"CENombreCompEntrar", "CEFaltaAlgoDirF", "CEFaltaEmail", "CEFaltaPorciento"}, Seen.ToArray())
        Assert.Equal(0, CInt(Variables.answer))
        ' Neither a schema nor a registry row may exist for this name or tenant.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME=@d", "@d", Db)))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_companies WHERE tenant_key=@t", "@t", Tenant)))
    End Sub

    <Fact>
    Public Sub ReopenedCompanyShowsItsZipsAndKeepsThemWhenSaved()
        ' The postal zip 00737 is stored with its extension 1234 appended, giving the nine
        ' characters 007371234.
        Dim Db As String = CreateInCayey("1234", "4321")
        Assert.Equal("007371234", CStr(Scalar("SELECT SysZip FROM `" & Db & "`.SysData")))
        Dim Seen As New List(Of String)
        Using F As New CrearEditarComp(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            Assert.Equal("Actualizar Datos", F.ub1.Text)
            ' On reopen the stored value is split back: 00737 goes to the combo and 1234 to mZipP,
            ' while the physical zip had no extension, so mZipF stays empty.
            Assert.Equal("00737", F.UltraCombo1.Text)
            Assert.Equal("1234", F.mZipP.Text)
            Assert.Equal("00737", F.UltraCombo2.Text)
            Assert.Equal("", F.mZipF.Text)
            ' Saving without changes must write back the same zips, neither dropping the postal
            ' extension nor adding one to the physical zip.
            F.ub1.PerformClick()
            Assert.Equal({"NuevosDatosSalv"}, Seen.ToArray())
        End Using
        Assert.Equal("007371234", CStr(Scalar("SELECT SysZip FROM `" & Db & "`.SysData")))
        Assert.Equal("00737", CStr(Scalar("SELECT SysZipF FROM `" & Db & "`.SysData")))
    End Sub

    <Fact>
    Public Sub CompanyWithoutPinReopensForEditing()
        ' The first company of the program's run: no company data read yet.
        FilesDef.SysDatos = New FilesDef.SysDat
        ' A new SysDat clears company data read earlier in the run, so the editor cannot lean on
        ' values left by another test.
        Dim Db As String = CreateInCayey("", "")
        ' An empty PIN is stored as NULL, and the editor must still reopen with mPin empty.
        Assert.True(IsDBNull(Scalar("SELECT PerPin FROM `" & Db & "`.SysData")))
        Using F As New CrearEditarComp()
            F.Show()
            Assert.Equal("Actualizar Datos", F.ub1.Text)
            Assert.Equal("", F.mPin.Text)
            Assert.Equal("00737", F.UltraCombo1.Text)
        End Using
    End Sub

    ''' <summary>
    ''' A company created in the editor (ub1, answered "Si") in Cayey: postal zip 00737 with the
    ''' extension given, physical zip 00737 alone, and the PIN given. It is left open.
    ''' </summary>
    Private Shared Function CreateInCayey(ext As String, pin As String) As String
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        StartProgram()
        Variables.CompOn = False
        Variables.UCom = ""
        Dim Seen As New List(Of String)
        Using F As New CrearEditarComp(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            F.tbNomCom.Text = "Colmado Cayey " & NewId()
            F.tbDirP1.Text = "Calle Muñoz 4"
            F.tbMunP.Text = "Cayey"
            F.tbPaisP.Text = "PR"
            AimFunctions.FillZipCodes(F.UltraCombo1, F.tbMunP.Text)
            ' Setting Value directly chooses 00737 from the zips that FillZipCodes loaded for
            ' Cayey.
            F.UltraCombo1.Value = "00737"
            F.mZipP.Text = ext
            F.ub3.PerformClick()
            ' mZipF is cleared after ub3 copies the address, so the physical zip is stored without
            ' an extension.
            F.mZipF.Text = ""
            F.mNumPat.Text = "660123456"
            F.tbEmail.Text = "colmado@example.com"
            F.rb3.PerformClick()
            F.mPin.Text = pin
            F.ub1.PerformClick()
            Assert.True(WaitFor(Function() Seen.Contains("CompCreadaExito"), 30), String.Join(" | ", Seen))
        End Using
        ' UCom holds the database that the program opened after creating the company.
        Return Variables.UCom
    End Function

End Class
