Option Explicit On

Imports MySqlConnector
Imports System.ComponentModel

Partial Public Class CrearEditarComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the open company's settings in the database named by UCom, then replaces that day's
    ''' PMDat rate row, reloads the system data and shows the saved message. The CDec conversions
    ''' run before the Try, so every rate and cap box must already hold a number when this is
    ''' called.
    ''' </summary>
    Private Sub CompanyUpdate()
        ' The checks run in order, so if several were checked the last one would win. If none is
        ' checked, i3 keeps whatever value it held before.
        If rb1.Checked = True Then
            i3 = "1"
        End If
        If rb2.Checked = True Then
            i3 = "2"
        End If
        If rb3.Checked = True Then
            i3 = "3"
        End If
        If rb4.Checked = True Then
            i3 = "4"
        End If
        If rb5.Checked = True Then
            i3 = "5"
        End If
        If rb6.Checked = True Then
            i3 = "6"
        End If

        If InStr(tbNomCom.Text, "'") > 0 Then
            rv = Replace(tbNomCom.Text, "'", "''")
        Else
            rv = tbNomCom.Text
        End If

        ' The defaults are written back into the boxes, so the user sees the values that were
        ' saved, and CDec below gets text instead of an empty string.
        If tbPorcDesE.Text = "" Then tbPorcDesE.Text = ".05400000"
        If tbPorcDesF.Text = "" Then tbPorcDesF.Text = ".008"
        If tbMaxBono.Text = "" Then tbMaxBono.Text = "10000.00"

        ' CDec follows the current culture, so text like ".008" becomes 0.008 and an empty or
        ' non-numeric box throws here.
        pSE = CDec(tbPorcSSE.Text)
        pSP = CDec(tbPorcSSP.Text)
        pME = CDec(tbPorcMedE.Text)
        pMP = CDec(tbPorcMedP.Text)
        pIE = CDec(tbPorcIncE.Text)
        pIP = CDec(tbPorcIncP.Text)
        pDE = CDec(tbPorcDesE.Text)
        pDF = CDec(tbPorcDesF.Text)
        pSC = CDec(tbSegChof.Text)

        pMaxSS = CDec(tbMaxSS.Text)
        pMaxDes = CDec(tbMaxDes.Text)
        pMaxInc = CDec(tbMaxInc.Text)
        pBono = CDec(tbMaxBono.Text)

        ' valor becomes the PMFecha key, so the DELETE and the INSERT below both work on the row
        ' for today's date.
        valor = Format(Today, "yyyy/MM/dd")
        valor = ParseChar(valor, "/")

        ' Example: a combo text of "A" and a masked text of "12345-____" give "A12345-", because
        ' the underscores are removed before the trim.
        Dim zipP As String = UltraCombo1.Text.Trim & mZipP.Text.Replace("_", "").Trim
        Dim zipF As String = UltraCombo2.Text.Trim & mZipF.Text.Replace("_", "").Trim

        ' The target database is chosen by swapping the text "Database=mysql" in the base
        ' connection string. If that exact text is missing, Replace changes nothing and the base
        ' database is used.
        Dim LocalCon As String = GetMariaConStringSecurity.Replace("Database=mysql", "Database=" & UCom)

        Try
            Using LocalConnection As New MySqlConnection(LocalCon)
                LocalConnection.Open()

                ' The statement has no WHERE clause, so it sets every row in SysData to the form's
                ' values.
                sql = "UPDATE SysData SET " &
                      "SysNomP=@SysNomP," &
                      "SysDir1=@SysDir1," &
                      "SysDir2=@SysDir2," &
                      "SysCiud=@SysCiud," &
                      "SysPais=@SysPais," &
                      "SysZip=@SysZip," &
                      "SysDiF1=@SysDiF1," &
                      "SysDiF2=@SysDiF2," &
                      "SysCiuF=@SysCiuF," &
                      "SysPaiF=@SysPaiF," &
                      "SysZipF=@SysZipF," &
                      "SysNPaF=@SysNPaF," &
                      "SysNPaE=@SysNPaE," &
                      "SysNSch=@SysNSch," &
                      "SysEmail=@SysEmail," &
                      "SysTelVoz=@SysTelVoz," &
                      "SysTelVExt=@SysTelVExt," &
                      "SysTelFax=@SysTelFax," &
                      "PerContacto=@PerContacto," &
                      "PerPosicion=@PerPosicion," &
                      "PerContTel=@PerContTel," &
                      "PerPin=@PerPin," &
                      "DuenoNombre=@DuenoNombre," &
                      "DuenoTitulo=@DuenoTitulo," &
                      "DuenoTel=@DuenoTel," &
                      "SysTipoEnt=@SysTipoEnt," &
                      "ComOper=@ComOper," &
                      "FinOper=@FinOper"

                Using Command As New MySqlCommand(sql, LocalConnection)
                    Command.Parameters.AddWithValue("@SysNomP", tbNomCom.Text)
                    Command.Parameters.AddWithValue("@SysDir1", tbDirP1.Text)
                    Command.Parameters.AddWithValue("@SysDir2", tbDirP2.Text)
                    Command.Parameters.AddWithValue("@SysCiud", tbMunP.Text)
                    Command.Parameters.AddWithValue("@SysPais", tbPaisP.Text)
                    Command.Parameters.AddWithValue("@SysZip", zipP)
                    Command.Parameters.AddWithValue("@SysDiF1", tbDirF1.Text)
                    Command.Parameters.AddWithValue("@SysDiF2", tbDirF2.Text)
                    Command.Parameters.AddWithValue("@SysCiuF", tbMunF.Text)
                    Command.Parameters.AddWithValue("@SysPaiF", tbPaisF.Text)
                    Command.Parameters.AddWithValue("@SysZipF", zipF)
                    Command.Parameters.AddWithValue("@SysNPaF", mNumPat.Text)
                    Command.Parameters.AddWithValue("@SysNPaE", tbNumPatEst.Text)
                    Command.Parameters.AddWithValue("@SysNSch", tbNumPatSch.Text)
                    Command.Parameters.AddWithValue("@SysEmail", tbEmail.Text)
                    Command.Parameters.AddWithValue("@SysTelVoz", mTelVoz.Text)
                    Command.Parameters.AddWithValue("@SysTelVExt", tbExtVoz.Text)
                    Command.Parameters.AddWithValue("@SysTelFax", mTelFax.Text)
                    Command.Parameters.AddWithValue("@PerContacto", tbPerCont.Text)
                    Command.Parameters.AddWithValue("@PerPosicion", tbPosPer.Text)
                    Command.Parameters.AddWithValue("@PerContTel", mTelPerCon.Text)
                    ' An empty or all-blank PIN is stored as NULL. CObj gives both branches of If
                    ' the type Object, so DBNull and String can share one expression.
                    Command.Parameters.AddWithValue("@PerPin", If(Trim(mPin.Text) = "", CObj(DBNull.Value), mPin.Text))
                    Command.Parameters.AddWithValue("@DuenoNombre", tbDueno.Text)
                    Command.Parameters.AddWithValue("@DuenoTitulo", tbDuenoTit.Text)
                    Command.Parameters.AddWithValue("@DuenoTel", mDuenoTel.Text)
                    Command.Parameters.AddWithValue("@SysTipoEnt", CStr(i3))
                    ' Both dates are sent as the masked text exactly as shown, separators
                    ' included, after CheckFecha has accepted them.
                    Command.Parameters.AddWithValue("@ComOper", mFechaCO.Text)
                    Command.Parameters.AddWithValue("@FinOper", mFechaSO.Text)
                    Command.ExecuteNonQuery()
                End Using

                ' Reemplazar contenido anterior en la tabla de máximos sin tocar archivos.
                Using Command As New MySqlCommand("DELETE FROM PMDat WHERE PMFecha=@PMFecha", LocalConnection)
                    ' Deleting first means that saving more than once on the same day leaves one
                    ' PMDat row for that date, not several.
                    Command.Parameters.AddWithValue("@PMFecha", valor)
                    Command.ExecuteNonQuery()
                End Using

                ' The VALUES order must match the column list. pSC goes into PMPSch before PDesEst
                ' and PDesFed, and the four caps follow in the same order as their columns.
                sql = "INSERT INTO PMDat (PMFecha,PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PMPSch,PDesEst,PDesFed,PMMSSo,PMMDes,PMMInc,PMMBono) " &
                      "VALUES(@PMFecha,@PMPssE,@PMPssP,@PMPMeE,@PMPMeP,@PMPIcE,@PMPIcP,@PMPSch,@PDesEst,@PDesFed,@PMMSSo,@PMMDes,@PMMInc,@PMMBono)"

                Using Command As New MySqlCommand(sql, LocalConnection)
                    Command.Parameters.AddWithValue("@PMFecha", valor)
                    Command.Parameters.AddWithValue("@PMPssE", pSE)
                    Command.Parameters.AddWithValue("@PMPssP", pSP)
                    Command.Parameters.AddWithValue("@PMPMeE", pME)
                    Command.Parameters.AddWithValue("@PMPMeP", pMP)
                    Command.Parameters.AddWithValue("@PMPIcE", pIE)
                    Command.Parameters.AddWithValue("@PMPIcP", pIP)
                    Command.Parameters.AddWithValue("@PMPSch", pSC)
                    Command.Parameters.AddWithValue("@PDesEst", pDE)
                    Command.Parameters.AddWithValue("@PDesFed", pDF)
                    Command.Parameters.AddWithValue("@PMMSSo", pMaxSS)
                    Command.Parameters.AddWithValue("@PMMDes", pMaxDes)
                    Command.Parameters.AddWithValue("@PMMInc", pMaxInc)
                    Command.Parameters.AddWithValue("@PMMBono", pBono)
                    Command.ExecuteNonQuery()
                End Using
            End Using

            ' The reload runs after the connection is disposed, so it reads the values just
            ' written.
            ReadDatosSys()
            MsgId = "NuevosDatosSalv"
            ErrMsgDialog.ShowDialog()

        Catch ex As Exception
            ' Any database error is shown in a message box and not rethrown, and the form stays
            ' open with the user's entries.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps focus in a date box until ValidarFechaAim accepts its text, because setting e.Cancel
    ''' blocks leaving the control.
    ''' </summary>
    Private Sub CheckFecha(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mFechaCO.Validating, mFechaSO.Validating
        ' While FlagStart is True, which ub2_Click sets as it clears the screen, no date check
        ' runs, so emptied boxes don't block the reset.
        If FlagStart = True Then Exit Sub
        Dim R As Boolean = True
        If sender Is mFechaCO Then
            R = ValidarFechaAim(mFechaCO, CurValue, DateFormatNm27.IngSlash)
            If R = False Then e.Cancel = True
            Exit Sub
        ElseIf sender Is mFechaSO Then
            R = ValidarFechaAim(mFechaSO, CurValue, DateFormatNm27.IngSlash)
            If R = False Then e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds and registers a new company. It rejects duplicates, creates the database, runs the
    ''' table script, writes SysData and PMDat, and then records the company and its backup plan in
    ''' one transaction. If something fails after the database exists but before that transaction
    ''' commits, the database is dropped again.
    ''' </summary>
    Private Sub CreateNewCompany()
        ' valor1 is set by ub1_Click from the company name. Lowercasing it means the duplicate
        ' checks and CREATE DATABASE all use the same spelling.
        Dim dbName As String = LCase(CleanCompanyName(valor1))
        Dim tenantKey As String = LoginScreen.TenantActual

        ' Without a tenant the company could not be registered, so the method stops before
        ' anything is created.
        If String.IsNullOrWhiteSpace(tenantKey) Then
            RenvoDor.Show("No se pudo identificar el cliente conectado.", MsgBoxStyle.Critical, "Atención")
            Exit Sub
        End If

        ' The wait cursor is turned off in Finally, so every exit, the early ones included,
        ' restores it.
        Me.Cursor = Cursors.WaitCursor
        Me.UseWaitCursor = True
        ' These two flags tell the Catch block whether there is a created but unregistered
        ' database to drop.
        Dim dbCreada As Boolean = False
        Dim registroCreado As Boolean = False

        Try
            Using connection As New MySqlConnection(GetMariaDBConnString())
                connection.Open()

                ' Makes sure the recent-companies table exists. Its composite foreign key to
                ' nm_companies (id, tenant_key) uses ON DELETE CASCADE, so removing a company row
                ' also removes its recent entries.
                Using soloRegistro As New MySqlCommand("CREATE TABLE IF NOT EXISTS nm_admin.nm_recent_companies (" &
                                                     "user_id INT NOT NULL, " &
                                                     "tenant_key VARCHAR(100) NOT NULL, " &
                                                     "company_id INT NOT NULL, " &
                                                     "last_opened DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, " &
                                                     "PRIMARY KEY (user_id, company_id), " &
                                                     "INDEX ix_recent_user (tenant_key, user_id, last_opened), " &
                                                     "CONSTRAINT fk_recent_company FOREIGN KEY (company_id, tenant_key) REFERENCES nm_admin.nm_companies (id, tenant_key) ON DELETE CASCADE" &
                                                     ") ENGINE=InnoDB DEFAULT CHARSET=utf8mb4", connection)
                    soloRegistro.ExecuteNonQuery()
                End Using

                ' The registry check covers all tenants, because only db_name is compared. On a
                ' match the method exits inside the Try, and dbCreada is still False, so nothing
                ' is dropped.
                Using Command As New MySqlCommand("SELECT COUNT(*) FROM nm_admin.nm_companies WHERE db_name=@db", connection)
                    Command.Parameters.AddWithValue("@db", dbName)
                    If Convert.ToInt32(Command.ExecuteScalar()) > 0 Then
                        RenvoDor.Show("Esta compañía ya está registrada.", MsgBoxStyle.Exclamation, "Atención")
                        Exit Sub
                    End If
                End Using

                ' A schema can exist without a registry row, so this second check stops CREATE
                ' DATABASE from failing on an existing name.
                Using Command As New MySqlCommand("SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME=@db", connection)
                    Command.Parameters.AddWithValue("@db", dbName)
                    If Convert.ToInt32(Command.ExecuteScalar()) > 0 Then
                        RenvoDor.Show("Esta base de datos ya existe.", MsgBoxStyle.Exclamation, "Atención")
                        Exit Sub
                    End If
                End Using

                ' Backticks inside the name are doubled, so the whole name stays one quoted
                ' identifier.
                Using Command As New MySqlCommand("CREATE DATABASE `" & dbName.Replace("`", "``") & "` CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci", connection)
                    Command.ExecuteNonQuery()
                    dbCreada = True
                End Using
            End Using

            ' ── Crear todas las tablas con el script SQL completo ────────────────
            Dim tableScript As String = My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\ZenvaNor.sql")
            ' The whole script runs as a single command. If the file is missing or any statement
            ' fails, the exception reaches the Catch, which drops the new database.
            Dim scriptSql As String = System.IO.File.ReadAllText(tableScript)

            Dim conSC As String = GetMariaConStringSecurity.Replace("Database=mysql", "Database=" & dbName)
            Using scCon As New MySqlConnection(conSC)
                scCon.Open()
                Using scCmd As New MySqlCommand(scriptSql, scCon)
                    ' The script can take longer than a normal command, so this command gets 120
                    ' seconds.
                    scCmd.CommandTimeout = 120
                    scCmd.ExecuteNonQuery()
                End Using
            End Using

            ' UCom must be set before SaveSysDatos, because SaveSysDatos builds its connection
            ' string from UCom.
            UCom = dbName                 'Guarda el codigo del Usuario 'ucom'
            CompanyInUse = dbName

            SaveSysDatos()            ' se graban los datos generales para el nuevo usuario

            UpdatePMDatFromLocalFile(True)

            ReadDatosSys()            ' Se actualizan los datos del sistema

            ' The company row and its backup-plan row share one transaction, so either both are
            ' saved or neither is.
            Using connection As New MySqlConnection(GetMariaDBConnString())
                connection.Open()
                Using transaction As MySqlTransaction = connection.BeginTransaction()
                    Dim companyId As Integer

                    Using Command As New MySqlCommand("INSERT INTO nm_admin.nm_companies" &
                                                    " (tenant_key,db_name,display_name,active)" &
                                                    " VALUES (@tenant,@db,@name,1)", connection, transaction)
                        Command.Parameters.AddWithValue("@tenant", tenantKey)
                        Command.Parameters.AddWithValue("@db", dbName)
                        Command.Parameters.AddWithValue("@name", tbNomCom.Text.Trim)
                        Command.ExecuteNonQuery()
                        ' LastInsertedId returns the auto-increment id of the row just inserted.
                        ' The plan insert needs it.
                        companyId = Convert.ToInt32(Command.LastInsertedId)
                    End Using

                    ' The plan depends on the tenant's current backup subscription. Example:
                    ' backup_plan 'PREMIUM' with backup_expires_at still in the future gives plan
                    ' 'PREMIUM35' and retention 40. An expired or any other plan gives 'BASICO'
                    ' and 12.
                    Dim insertPlanSql As String =
                        "INSERT INTO nm_admin.nm_backup_plans (company_id,plan,retention) " &
                        "SELECT @id," &
                        "CASE WHEN backup_plan='MEJORADO' AND backup_expires_at>UTC_TIMESTAMP() THEN 'MEJORADO35' " &
                        "WHEN backup_plan='PREMIUM' AND backup_expires_at>UTC_TIMESTAMP() THEN 'PREMIUM35' ELSE 'BASICO' END, " &
                        "CASE WHEN backup_plan='MEJORADO' AND backup_expires_at>UTC_TIMESTAMP() THEN 35 " &
                        "WHEN backup_plan='PREMIUM' AND backup_expires_at>UTC_TIMESTAMP() THEN 40 ELSE 12 END " &
                        "FROM nm_admin.nm_tenants WHERE tenant_key=@tenant AND active=1"

                    Using Command As New MySqlCommand(insertPlanSql, connection, transaction)
                        Command.Parameters.AddWithValue("@id", companyId)
                        Command.Parameters.AddWithValue("@tenant", tenantKey)
                        ' If the tenant is missing or inactive, the SELECT returns no row and the
                        ' insert affects 0 rows. The throw then leaves the transaction
                        ' uncommitted, so the company row is discarded when the transaction is
                        ' disposed, and the new database is dropped.
                        If Command.ExecuteNonQuery() <> 1 Then Throw New Exception("No se pudo asignar el plan ABS.")
                    End Using
                    transaction.Commit()
                    registroCreado = True
                End Using
            End Using

            ' These steps run only after the commit, so the main screen shows a company that is
            ' fully registered.
            SetLastFile()
            MainScreen.SetCompanyData()
            CompOn = True
            MsgId = "CompCreadaExito"
            ShowErrorDialog(Me)
        Catch ex As Exception
            RenvoDor.Show("Error al crear la compañía: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            ' The cleanup runs only when the database was created and its registration never
            ' committed. Errors here are swallowed, so the user sees the original failure message.
            If dbCreada AndAlso Not registroCreado Then
                Try
                    Using connection As New MySqlConnection(GetMariaDBConnString())
                        connection.Open()
                        Using Command As New MySqlCommand("DROP DATABASE IF EXISTS `" & dbName.Replace("`", "``") & "`", connection)
                            Command.ExecuteNonQuery()
                        End Using
                    End Using
                    UCom = String.Empty
                Catch
                End Try
            End If
        Finally
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the form's values as a new SysData row in the database named by UCom. There is no
    ''' Try here, so a failure goes to the caller; in CreateNewCompany that triggers dropping the
    ''' new database.
    ''' </summary>
    Private Sub SaveSysDatos()
        Dim LocalCon As String = GetMariaConStringSecurity.Replace("Database=mysql", "Database=" & UCom)
        If InStr(tbNomCom.Text, "'") > 0 Then
            rv = Replace(tbNomCom.Text, "'", "''")
        Else
            rv = tbNomCom.Text
        End If

        ' The zip values are built the same way as in CompanyUpdate, so created and updated
        ' companies store zips in the same form.
        Dim zipP As String = UltraCombo1.Text.Trim & mZipP.Text.Replace("_", "").Trim
        Dim zipF As String = UltraCombo2.Text.Trim & mZipF.Text.Replace("_", "").Trim

        sql = "INSERT INTO SysData (SysNomP,SysDir1,SysDir2,SysCiud,SysPais,SysZip,SysDiF1,SysDiF2,SysCiuF,SysPaiF,SysZipF,SysNPaF,SysNPaE,SysNSch,SysEmail,SysTelVoz,SysTelVExt,SysTelFax,PerContacto,PerPosicion,PerContTel,PerPin,DuenoNombre,DuenoTitulo,DuenoTel,SysTipoEnt,ComOper,FinOper) " &
            "VALUES(@SysNomP,@SysDir1,@SysDir2,@SysCiud,@SysPais,@SysZip,@SysDiF1,@SysDiF2,@SysCiuF,@SysPaiF,@SysZipF," &
            "@SysNPaF,@SysNPaE,@SysNSch,@SysEmail,@SysTelVoz,@SysTelVExt,@SysTelFax,@PerContacto,@PerPosicion,@PerContTel," &
            "@PerPin,@DuenoNombre,@DuenoTitulo,@DuenoTel,@SysTipoEnt,@ComOper,@FinOper)"
        Using LocalConnection As New MySqlConnection(LocalCon)
            LocalConnection.Open()
            Using Command As New MySqlCommand(sql, LocalConnection)
                Command.Parameters.AddWithValue("@SysNomP", tbNomCom.Text)
                Command.Parameters.AddWithValue("@SysDir1", tbDirP1.Text)
                Command.Parameters.AddWithValue("@SysDir2", tbDirP2.Text)
                Command.Parameters.AddWithValue("@SysCiud", tbMunP.Text)
                Command.Parameters.AddWithValue("@SysPais", tbPaisP.Text)
                Command.Parameters.AddWithValue("@SysZip", zipP)
                Command.Parameters.AddWithValue("@SysDiF1", tbDirF1.Text)
                Command.Parameters.AddWithValue("@SysDiF2", tbDirF2.Text)
                Command.Parameters.AddWithValue("@SysCiuF", tbMunF.Text)
                Command.Parameters.AddWithValue("@SysPaiF", tbPaisF.Text)
                Command.Parameters.AddWithValue("@SysZipF", zipF)
                Command.Parameters.AddWithValue("@SysNPaF", mNumPat.Text)
                Command.Parameters.AddWithValue("@SysNPaE", tbNumPatEst.Text)
                Command.Parameters.AddWithValue("@SysNSch", tbNumPatSch.Text)
                Command.Parameters.AddWithValue("@SysEmail", tbEmail.Text)
                Command.Parameters.AddWithValue("@SysTelVoz", mTelVoz.Text)
                Command.Parameters.AddWithValue("@SysTelVExt", tbExtVoz.Text)
                Command.Parameters.AddWithValue("@SysTelFax", mTelFax.Text)
                Command.Parameters.AddWithValue("@PerContacto", tbPerCont.Text)
                Command.Parameters.AddWithValue("@PerPosicion", tbPosPer.Text)
                Command.Parameters.AddWithValue("@PerContTel", mTelPerCon.Text)
                Command.Parameters.AddWithValue("@PerPin", If(Trim(mPin.Text) = "", CObj(DBNull.Value), mPin.Text))
                Command.Parameters.AddWithValue("@DuenoNombre", tbDueno.Text)
                Command.Parameters.AddWithValue("@DuenoTitulo", tbDuenoTit.Text)
                Command.Parameters.AddWithValue("@DuenoTel", mDuenoTel.Text)
                ' The entity type is the number of the option chosen (rb1 to rb6), 0 when none is.
                Command.Parameters.AddWithValue("@SysTipoEnt", CStr(Array.FindIndex({rb1, rb2, rb3, rb4, rb5, rb6}, Function(r) r.Checked) + 1))
                Command.Parameters.AddWithValue("@ComOper", mFechaCO.Text)
                Command.Parameters.AddWithValue("@FinOper", mFechaSO.Text)
                Command.ExecuteNonQuery()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Rebuilds PMDat from a pipe-separated file. If the file does not exist, the method returns
    ''' and the table is left untouched. Otherwise every row is deleted first, then one row is
    ''' inserted for each usable line.
    ''' </summary>
    Private Sub SavePMData()
        Dim PdirP As String = My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo")
        If Not IO.File.Exists(PdirP) Then Exit Sub

        'borrar tabla maximos
        sql = "DELETE FROM PMDat"
        ExecuteSQLCmd(sql)
        For Each linea As String In IO.File.ReadAllLines(PdirP)
            ' Blank lines are skipped, and so are lines with fewer than 13 fields, with no
            ' message. Extra fields past the thirteenth are ignored.
            If Trim(linea) = "" Then Continue For
            Dim v() As String = linea.Split("|"c)
            If v.Length < 13 Then Continue For
            ' Fields 1 to 12 are placed in the SQL without quotes, so each must be numeric literal
            ' text. Field 0 gets "0101" appended to form PMFecha, so a first field X becomes
            ' 'X0101'. The rates come from fields 1 to 9 and the caps from fields 10 to 12.
            sql = "INSERT INTO PMDat (PMFecha,PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc) " &
                "VALUES ('" &
                v(0) & "0101'," &
                v(1) & "," & v(2) & "," & v(3) & "," & v(4) & "," & v(5) & "," & v(6) & "," & v(7) & "," & v(8) & "," & v(9) & "," & v(10) & "," &
                v(11) & "," & v(12) & ")"
            ExecuteSQLCmd(sql)
        Next
    End Sub

    ''' <summary>
    ''' After an entity type is picked, focus moves to the contact field so data entry continues
    ''' there.
    ''' </summary>
    Private Sub GetOutOpciones(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.Click, rb2.Click, rb3.Click, rb4.Click, rb5.Click, rb6.Click
        tbPerCont.Focus()
    End Sub

    ''' <summary>
    ''' Handles create and update. The user is checked first for an active account with the admin
    ''' role or perm_companias in the current tenant. Then the form must pass VerifyComplete. Last,
    ''' the caption of ub1 decides between CompanyUpdate and CreateNewCompany.
    ''' </summary>
    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        ' Solo el rol admin o un usuario con perm_companias puede agregar o editar compañías.
        Try
            Using conn As New MySqlConnection(GetMariaConStringSecurity())
                conn.Open()
                Dim sqlPerm As String =
                    "SELECT COUNT(*) FROM nm_admin.nm_users " &
                    "WHERE tenant_key=@t AND username=@u AND active=1 " &
                    "AND (role='admin' OR perm_companias=1)"
                Using cmd As New MySqlCommand(sqlPerm, conn)
                    cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                    cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                    If Convert.ToInt32(cmd.ExecuteScalar()) = 0 Then
                        RenvoDor.Show("No tiene autorización para agregar o editar compañías.",
                            MsgBoxStyle.Exclamation, "Atención")
                        Exit Sub
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' Any error during the permission check stops the click, so nothing is saved unless
            ' the check succeeded.
            RenvoDor.Show("Error verificando autorización: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            Exit Sub
        End Try

        VerifyComplete()
        ' When VerifyComplete leaves answer at 22 the click stops. answer is reset to 0 so the
        ' next click starts clean.
        If answer = 22 Then
            answer = 0
            Exit Sub
        End If
        If ub1.Text = "Actualizar Datos" Then
            CompanyUpdate()
            Exit Sub
        End If

        ' valor holds the display name and valor1 the cleaned name shown in the confirmation
        ' dialog. CreateNewCompany turns valor1 into the database name.
        valor = tbNomCom.Text
        valor1 = CleanCompanyName(tbNomCom.Text)
        MsgId = "MostrarNombreInterno"
        Call ErrMsgDialog.ShowDialog()
        ' Only "Si" (answer 1) goes on; "No" (answer 0) cancels, and nothing is created.
        If answer <> 1 Then Exit Sub

        CreateNewCompany()

    End Sub

    ''' <summary>
    ''' Closes every open form and returns this form to create mode with no company open. FlagStart
    ''' stays True the whole time, so date validation is skipped while the fields are cleared.
    ''' </summary>
    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click
        FlagStart = True
        ClearLists()
        ' Flag is 5 only while CloseFormsALL runs and is reset to 0 right after.
        Flag = 5
        Call MdiMain.CloseFormsALL()
        Flag = 0
        Call CleanScr()
        MdiMain.Text = "No hay Compañía Abierta"
        TDat = False
        ub1.Text = "Crear Compañía"
        CompOn = False
        tbNomCom.Focus()
        FlagStart = False
    End Sub

    ''' <summary>
    ''' Copies the first address group (the P fields and UltraCombo1) into the second (the F fields
    ''' and UltraCombo2). The combo's Value is copied, not its text.
    ''' </summary>
    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click
        tbDirF1.Text = tbDirP1.Text
        tbDirF2.Text = tbDirP2.Text
        tbMunF.Text = tbMunP.Text
        tbPaisF.Text = tbPaisP.Text
        mZipF.Text = mZipP.Text
        UltraCombo2.Value = UltraCombo1.Value
        tbEmail.Focus()
    End Sub

    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click

        ' The main screen opens only when a company is active, as set by CreateNewCompany.
        If CompOn = False Then
            Exit Sub
        End If
        ' Layout is suspended while the main screen is cleared, refilled and opened, so the form
        ' is not redrawn at each step.
        SuspendLayout()
        MainScreen.clearScr()
        MainScreen.SetCompanyData()
        MdiMain.OpenMainScreen()
        ResumeLayout()
        Flag = 0
        MdiMain.CloseAllForms()
        MdiMain.RestaurarBarraFormas()
    End Sub

    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        ' With no company open there is nothing to delete, so focus goes to the name box.
        If UCom = "" Then
            tbNomCom.Focus()
            Exit Sub
        End If

        MsgId = "SeguroBorrarCompania"
        ShowErrorDialog(Me)
        ' An answer of 1 from the confirmation dialog cancels the delete.
        If answer = 1 Then
            Exit Sub
        End If

        Try
            DeleteDatabase(UCom)   'Borra la base de datos Usuario
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Atención")
        End Try

        ' DeleteDatabase clears UCom only after every step succeeds, so an empty UCom here means
        ' the delete finished. A refused admin check leaves UCom set, and then no success message
        ' is shown.
        If UCom = String.Empty Then
            MsgId = "CompaniaEliminada"
            ShowErrorDialog(Me)
        End If

    End Sub

    ''' <summary>
    ''' Only an active admin of the tenant can delete an active company that the tenant registered.
    ''' The steps are: drop the database, clear any user's last_company_id that points to it, then
    ''' delete the registry row, whose cascade also removes its recent-company entries.
    ''' </summary>
    Public Sub DeleteDatabase(ByVal DbName As String)
        ' A blank tenant or database name leaves the method at once, with no message and no
        ' change.
        If String.IsNullOrWhiteSpace(LoginScreen.TenantActual) OrElse
           String.IsNullOrWhiteSpace(DbName) Then Exit Sub

        Using connection As New MySqlConnection(GetMariaDBConnString())
            connection.Open()
            Dim sqlAdmin As String =
                "SELECT COUNT(*) FROM nm_admin.nm_companies c " &
                "JOIN nm_admin.nm_users u ON u.tenant_key=c.tenant_key AND u.username=@u " &
                "WHERE c.tenant_key=@t AND c.db_name=@d AND c.active=1 AND u.active=1 AND u.role='admin'"
            Using Command As New MySqlCommand(sqlAdmin, connection)
                Command.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                Command.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                Command.Parameters.AddWithValue("@d", DbName)

                If Convert.ToInt32(Command.ExecuteScalar()) = 0 Then
                    RenvoDor.Show("Solamente el administrador puede eliminar compañías.", MsgBoxStyle.Exclamation, "Atención")
                    Exit Sub
                End If
            End Using

            Using Command As New MySqlCommand("DROP DATABASE IF EXISTS `" & DbName.Replace("`", "``") & "`", connection)
                Command.ExecuteNonQuery()
            End Using

            ' This must run before the registry row is deleted, because the join finds the
            ' company's id through that row.
            sqlAdmin = "UPDATE nm_admin.nm_users u " &
                       "JOIN nm_admin.nm_companies c ON c.id=u.last_company_id AND c.tenant_key=u.tenant_key " &
                       "SET u.last_company_id=NULL WHERE c.tenant_key=@t AND c.db_name=@d"
            Using Command As New MySqlCommand(sqlAdmin, connection)
                Command.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                Command.Parameters.AddWithValue("@d", DbName)
                Command.ExecuteNonQuery()
            End Using

            Using Command As New MySqlCommand("DELETE FROM nm_admin.nm_companies WHERE tenant_key=@t AND db_name=@d", connection)
                Command.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                Command.Parameters.AddWithValue("@d", DbName)
                ' If the row count is not exactly 1, the method throws before the form state is
                ' reset, so UCom keeps its value and no success message appears.
                If Command.ExecuteNonQuery() <> 1 Then Throw New Exception("No se pudo eliminar el registro de la compañía.")
            End Using
        End Using

        ' Once the database and its registry row are gone, the shared company state is cleared and
        ' the form returns to create mode.
        FileToOpen = DbName
        UCom = String.Empty
        CompanyInUse = String.Empty
        CleanScr()
        SetActualValuesAsYear()
        TDat = False
        CompOn = False
        ub1.Text = "Crear Compañía"
        MdiMain.Text = "No hay Compañía Abierta"
        tbNomCom.Focus()
    End Sub

End Class
