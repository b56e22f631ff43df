Imports System.IO
Imports System.Text.RegularExpressions
Imports ZenvaNor

' The shell's jobs against the outside servers, here their local stand-ins (stubs/servers): the
' update check, the system notice, password recovery, licence activation, the checkout and the
' cloud backups (ABS).
Public Class ServerTests

    <Fact>
    Public Sub UpdateCheckFindsNoNewerVersionAndTheStartGoesOn()
        ' The update code appends file names to the base folder, so it needs the trailing
        ' separator added here.
        AppBaseAsInTheProgram()
        Dim App = Global.ZenvaNor.My.MyProject.Application
        Dim Flag As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update.running")
        ' Both calls, with False and then True, must return False. They must also leave no pending
        ' check, no update.running flag and no downloaded file in Patches.
        Assert.False(App.CheckForUpdates(False))
        Assert.False(App.UpdateCheckPending)
        Assert.False(File.Exists(Flag))
        Assert.False(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Patches", "nmpr2027update.exe")))
        Assert.False(App.CheckForUpdates(True))
        Assert.False(App.UpdateReadyToInstall)
        Assert.False(App.UpdateCheckPending)
    End Sub

    <Fact>
    Public Sub PublishedNoticeShowsOnceUntilTheUserHidesIt()
        Dim Folder As String = Path.Combine(ServersData(), "www", "anuncios", "NM27")
        Dim Txt As String = Path.Combine(Folder, "Aviso.txt"), Html As String = Path.Combine(Folder, "Aviso.html")
        ' As shipped (not published): stubs/servers/www.
        Dim Shipped As String = Path.Combine(ServersData(), "..", "www", "anuncios", "NM27")
        ' Copying the shipped Aviso.txt makes the notice start unpublished.
        File.Copy(Path.Combine(Shipped, "Aviso.txt"), Txt, True)
        ' A new GUID gives a new HTML text each run. Hiding is recorded by a hash of that text, so
        ' a notice hidden in an earlier run cannot keep this one from showing.
        Dim Marker As String = "Cierre de año " & Guid.NewGuid().ToString("N")
        Dim Shown As String = Nothing
        ' UiThread lets the program's continuations run on this loop. The handler keeps the HTML
        ' it was given, ticks ck01 and clicks ub01, which the later AvisoFueOcultado check relies
        ' on.
        Using Ui = UiThread(), Reader = WhenShown(Of Anuncios)(Sub(A)
                                                                   Shown = A.HtmlAviso
                                                                   A.ck01.Checked = True
                                                                   A.ub01.PerformClick()
                                                               End Sub)
            Try
                File.WriteAllText(Html, "<html><body><p>" & Marker & "</p></body></html>")
                AvisosSistema.MostrarAvisoSiCorresponde()
                ' Not published (answer=0): nothing shows.
                Assert.False(WaitFor(Function() Shown IsNot Nothing, 2))
                ' Writing answer=1 publishes the same HTML.
                File.WriteAllText(Txt, "answer=1" & vbLf)
                AvisosSistema.MostrarAvisoSiCorresponde()
                ' This waits until the form has been read and has also closed, for up to 10
                ' seconds.
                Assert.True(WaitFor(Function() Shown IsNot Nothing AndAlso Not Application.OpenForms.OfType(Of Anuncios)().Any(), 10))
                Assert.Contains(Marker, Shown)
                ' The hash is taken from the file's current text, the same text that was shown.
                Assert.True(AvisosSistema.AvisoFueOcultado(AvisosSistema.HashAviso(File.ReadAllText(Html))))
                ' Hidden by the user: the same notice does not show again.
                Shown = Nothing
                ' The HTML is unchanged, so its hash is already hidden and nothing may show within
                ' 2 seconds.
                AvisosSistema.MostrarAvisoSiCorresponde()
                Assert.False(WaitFor(Function() Shown IsNot Nothing, 2))
            Finally
                ' Both shipped files are restored, so the marker HTML is not left published.
                File.Copy(Path.Combine(Shipped, "Aviso.txt"), Txt, True)
                File.Copy(Path.Combine(Shipped, "Aviso.html"), Html, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PasswordRecoveryCodeFromTheMailSetsTheNewPassword()
        Using Ui = UiThread()
            Dim Tenant As String = ""
            Dim User As String = NewTenant(Tenant)
            ' The user name is new for each run, so this address is too, and MailTo can only match
            ' this run's mail.
            Dim Email As String = User & "@recupera.example"
            Exec("UPDATE nm_admin.nm_users SET email=@e WHERE tenant_key=@t", "@e", Email, "@t", Tenant)
            Dim Seen As New List(Of String)
            Using Rp = Replies(Seen), F As New RecuperarAcceso()
                F.Show()
                F.tbEmail.Text = Email
                ' ub03 asks for the code. The answer comes back asynchronously, so the test waits
                ' up to 15 seconds for the first message.
                F.ub03.PerformClick()
                Assert.True(WaitFor(Function() Seen.Count > 0, 15))
                Assert.Contains("recibirá un código", Seen.Last())
                Dim Mail As String = MailTo(Email)
                Assert.NotNull(Mail)
                ' The code is taken as the first standalone eight-digit number in the decoded
                ' mail. If there is none, Value is empty and the length check fails.
                Dim Code As String = Regex.Match(Mail, "\b\d{8}\b").Value
                Assert.Equal(8, Code.Length)

                F.tbCodigo.Text = Code
                F.tbNuevaContrasena.Text = "Nueva#27"
                ' A mismatched confirmation is tried first. It must give "no coinciden" and not
                ' close the form.
                F.tbConfirmarContrasena.Text = "Nueva#28"
                F.ub01.PerformClick()
                Assert.Contains("no coinciden", Seen.Last())
                F.tbConfirmarContrasena.Text = "Nueva#27"
                F.ub01.PerformClick()
                ' OK comes only after the new password is accepted. Joining Seen makes any refusal
                ' show in the failure text.
                Assert.True(WaitFor(Function() F.DialogResult = DialogResult.OK, 15), String.Join(" | ", Seen))
                Assert.Contains("Contraseña actualizada", String.Join(" | ", Seen))
            End Using

            ' Clearing the current user makes the later equality prove that this login set it.
            LoginScreen.UsuarioActual = ""
            Using L As New LoginScreen()
                L.Show()
                L.tbUser.Text = User
                L.tbContrasena.Text = "Nueva#27"
                L.ub02.PerformClick()
                Assert.Equal(DialogResult.OK, L.DialogResult)
            End Using
            Assert.Equal(User, LoginScreen.UsuarioActual)
            ' The old password no longer opens.
            Using Rp = Replies(Seen), L As New LoginScreen()
                L.Show()
                L.tbUser.Text = User
                L.tbContrasena.Text = Password
                L.ub02.PerformClick()
                Assert.NotEqual(DialogResult.OK, L.DialogResult)
            End Using
            Assert.Contains("incorrectos", Seen.Last())
        End Using
    End Sub

    <Fact>
    Public Sub LicenceActivationIsRefusedAndNothingIsSaved()
        Using Ui = UiThread()
            ' A random key lets the search of requests.log match only this run's request.
            Dim Key As String = "NM27-" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
            Dim WasDemo As String = Variables.Demo
            ' The program must be in demo mode. A refused activation must leave Demo at "Si" and
            ' RestartProgram False.
            Variables.Demo = "Si"
            Variables.RestartProgram = False
            Dim Seen As New List(Of String)
            Using Rp = Replies(Seen), F As New ValraNoActivateOnline()
                F.Show()
                ' The first click, with both fields empty, must be refused with a message about
                ' the licence.
                F.ub2.PerformClick()
                Assert.Contains("Licencia", Seen.Last())
                F.txtLicenseID.Text = Key
                F.txtPassword.Text = "CLAVE"
                F.ub2.PerformClick()
                ' Seen already holds one message, so this waits for a second one.
                Assert.True(WaitFor(Function() Seen.Count > 1, 15))
                Assert.Contains("No se puede activar la licencia " & Key, Seen.Last())
                ' After the refusal the form stays open for another try.
                Assert.True(F.Visible)
            End Using
            Assert.Equal("Si", Variables.Demo)
            Assert.False(Variables.RestartProgram)
            Variables.Demo = WasDemo
            ' The log holding the key shows that the request reached the licensing server.
            Assert.Contains(Key, File.ReadAllText(Path.Combine(ServersData(), "licensing", "requests.log")))
        End Using
    End Sub

    <Fact>
    Public Sub CheckoutOrderStaysUnpaidUntilThePaymentIsConfirmed()
        Using Ui = UiThread()
            Dim Tenant As String = ""
            Dim User As String = NewTenant(Tenant)
            ' The purchase token comes from a real sign-in.
            Using L As New LoginScreen()
                L.Show()
                L.tbUser.Text = User
                L.tbContrasena.Text = Password
                L.ub02.PerformClick()
                Assert.Equal(DialogResult.OK, L.DialogResult)
            End Using
            Dim Orders As String = Path.Combine(ServersData(), "checkout", "orders")
            ' StandInBrowser changes the current folder, so it is saved here and put back in
            ' Finally.
            Dim Here As String = Environment.CurrentDirectory
            Dim Browser As String = StandInBrowser()
            Dim Seen As New List(Of String)
            Try
                Using Rp = Replies(Seen), F As New OrdenarComp()
                    F.Show()
                    F.rb01.Checked = True
                    F.rbB02.Checked = True
                    ' These two choices must give a total of 54.95 before the order is placed.
                    Assert.Equal("$54.95", F.tbTotal.Text)
                    F.ub02.PerformClick()
                    Dim Order As String = Nothing
                    Assert.True(WaitFor(Function()
                                            ' The order files are searched for the one that
                                            ' contains this tenant's key, since files from other
                                            ' runs may be there.
                                            Order = If(Directory.Exists(Orders), Directory.GetFiles(Orders, "*.json").FirstOrDefault(Function(P) File.ReadAllText(P).Contains(Tenant)), Nothing)
                                            Return Order IsNot Nothing
                                        End Function, 15), String.Join(" | ", Seen))
                    Assert.Contains("""total"": ""54.95""", File.ReadAllText(Order))
                    ' Polled every 3 s: still pending, the form waits.
                    WaitFor(Function() False, 4)
                    Assert.True(F.Visible, String.Join(" | ", Seen))
                    Assert.True(Seen.Count = 0, String.Join(" | ", Seen))
                    Dim Paid As String = Path.Combine(ServersData(), "checkout", "paid")
                    Directory.CreateDirectory(Paid)
                    ' An empty file named after the order in paid marks it as paid. The next poll
                    ' must close the form with OK and exactly one message.
                    File.WriteAllText(Path.Combine(Paid, Path.GetFileNameWithoutExtension(Order)), "")
                    Assert.True(WaitFor(Function() F.DialogResult = DialogResult.OK, 10))
                    Assert.Contains("Su orden fue completada", Seen.Single())
                End Using
            Finally
                Environment.CurrentDirectory = Here
            End Try
            ' The script left the address it was started with. Its temporary folder is removed
            ' before the address is checked.
            Dim Address As String = File.ReadAllText(Browser)
            Directory.Delete(Path.GetDirectoryName(Browser), True)
            Assert.Contains("https://www.sandbox.paypal.com/", Address)
        End Using
    End Sub

    ''' <summary>
    ''' A stand-in for the browser the checkout opens on the payment page: a script where the program
    ''' looks for Chrome (with no ProgramFiles folder here, a relative path that is tested with its
    ''' backslashes and started with them as folders), in a new current folder. It only notes the
    ''' address it was given; returns the file it writes.
    ''' </summary>
    Private Function StandInBrowser() As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "tshell-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Dim Opened As String = Path.Combine(Dir, "opened")
        ' The script writes all of its arguments, on one line, into the file at Opened.
        Dim Script As String = "#!/bin/sh" & vbLf & "echo ""$@"" > """ & Opened & """" & vbLf
        Dim Started As String = Path.Combine(Dir, "Google", "Chrome", "Application", "chrome.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(Started))
        File.WriteAllText(Started, Script)
        ' The name with backslashes is made outside the program's path mapping.
        Dim Sh As New Diagnostics.ProcessStartInfo("sh", "-c ""chmod +x Google/Chrome/Application/chrome.exe && cp -p Google/Chrome/Application/chrome.exe 'Google\Chrome\Application\chrome.exe'""") With {.UseShellExecute = False, .WorkingDirectory = Dir}
        Diagnostics.Process.Start(Sh).WaitForExit()
        ' Relative paths the program starts now resolve inside Dir. The caller must set the
        ' current folder back.
        Environment.CurrentDirectory = Dir
        Return Opened
    End Function

    <Fact>
    Public Sub BackupListAndRestoreBringsTheCompanyBack()
        Using Ui = UiThread()
            Dim Tenant As String = ""
            Dim User As String = NewTenant(Tenant)
            Dim Db As String = NewCompany(Tenant, User)
            Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin) VALUES ('Antes del cambio', '')")
            Exec("INSERT INTO `" & Db & "`.Nominas (CodigoNM, Nombre, FechaNM) VALUES ('E1', 'Ana', '20260109')")
            ' The service takes its backup of the company (with its payroll line).
            Dim Abs As String = Path.GetFullPath(Path.Combine(ServersData(), "..", "abs_backups.py"))
            ' Standard output is read to the end before WaitForExit, so a full pipe cannot stall
            ' the script. Exit code 0 means the backup was taken.
            Using P = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("python3", """" & Abs & """ backup " & Db) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                P.StandardOutput.ReadToEnd()
                P.WaitForExit()
                Assert.Equal(0, P.ExitCode)
            End Using
            ' Changing the name and deleting the payroll after the backup lets the restore be seen
            ' in both.
            Exec("UPDATE `" & Db & "`.SysData SET SysNomP='Después del cambio'")
            Exec("DELETE FROM `" & Db & "`.Nominas")
            SignIn(Tenant, User)
            AppBaseAsInTheProgram()
            Variables.UCom = Db
            Dim Shell As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
            ' The default MdiMain's Disposed handler ends the process, so it is removed before the
            ' form is used.
            RemoveHandler Shell.Disposed, AddressOf Shell.MDIMain_Disposed
            ' With UCom set to Db, this opens the changed company: it has the new name, and HayNom
            ' is False because Nominas is empty.
            Shell.OpenExistingDatabase()
            Assert.True(Variables.CompOn)
            Assert.Equal("Después del cambio", SysDatos.sNombrePat)
            Assert.False(Variables.HayNom)

            Dim Seen As New List(Of String)
            Dim Listed As Integer = -1, RestoreWasOff As Boolean
            ' Confirmations are answered with "Sí" or "Si". The handler records the row count and
            ' whether ub01 was off before any choice, then selects the first row through the
            ' grid's inner DataGridView. If ub01 is still off it closes the form.
            Using Rp = Replies(Seen, "Sí", "Si"), Chooser = WhenShown(Of frmRestoreABS)(Sub(R)
                                                                                             Listed = R.UltraGrid1.Rows.Count
                                                                                             RestoreWasOff = Not R.ub01.Enabled
                                                                                             ' The user clicks the backup's row.
                                                                                             R.UltraGrid1.Controls.OfType(Of DataGridView)().First().Rows(0).Selected = True
                                                                                             If R.ub01.Enabled Then R.ub01.PerformClick() Else R.Close()
                                                                                         End Sub)
                frmRestoreABS.Abrir()
                ' Error texts end the wait too, so a failed restore reports its message instead of
                ' waiting out the 60 seconds.
                Assert.True(WaitFor(Function() Seen.Any(Function(S) S.Contains("restaurada correctamente") OrElse S.Contains("Error") OrElse S.Contains("No se pudieron")), 60), String.Join(" | ", Seen))
                Assert.Contains("restaurada correctamente", Seen.Last())
            End Using
            ' Exactly one backup must be listed, and restore must be off until a row is chosen.
            Assert.Equal(1, Listed)
            Assert.True(RestoreWasOff)
            ' Both the database and the in-memory SysDatos name must be back to the backed-up
            ' value.
            Assert.Equal("Antes del cambio", CStr(Scalar("SELECT SysNomP FROM `" & Db & "`.SysData")))
            Assert.Equal("Antes del cambio", SysDatos.sNombrePat)
            ' The restored payroll is seen: the payroll tools no longer answer NoHayNominasCreadas.
            Assert.True(Variables.HayNom)

            ' Without the backup permission no token is issued and nothing is listed.
            Exec("UPDATE nm_admin.nm_users SET role='user', perm_backup_restore=0 WHERE tenant_key=@t", "@t", Tenant)
            ' Clearing Seen makes Single below count only this attempt's message.
            Seen.Clear()
            Using Replies(Seen)
                frmRestoreABS.Abrir()
                Assert.True(WaitFor(Function() Seen.Count > 0, 10))
            End Using
            ' Without the permission, the chooser must not open, and the one message must be the
            ' refusal.
            Assert.Contains("No tiene permiso", Seen.Single())
        End Using
    End Sub

End Class
