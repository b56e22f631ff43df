Imports System.IO

Public Class ConvertScr
    ''' <summary>
    ''' Server connection string, read once when the form is created. OpenMariaDB opens a new
    ''' connection from it on every conversion, because ProcessConversion disposes the connection
    ''' when it ends.
    ''' </summary>
    Dim ConnString As String = DatabaseCu.GetMariaConStringSecurity()
    ''' <summary>
    ''' Folder holding the three fixed inputs of a conversion: the schema script read by
    ''' ExecuteSqlScript, the vacation and sick-leave standard file read by LoadStandardVacEnf, and
    ''' the yearly rates file read by SetLatestPMDat.
    ''' </summary>
    Dim AppDir = My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable")
    ''' <summary>
    ''' Pipe-delimited rates file. SetLatestPMDat uses only its last five lines, and each must have
    ''' exactly 13 fields.
    ''' </summary>
    Dim LocalFile As String = Path.Combine(AppDir, "Aim_Maximos_File.nbo")
    ''' <summary>
    ''' Set to True only by ub4 while a conversion runs. The steps check it between stages and on
    ''' every source row. The copy loops call Application.DoEvents, so the click is handled in the
    ''' middle of a copy and the next check sees it.
    ''' </summary>
    Dim CancelConversion As Boolean = False
    ''' <summary>
    ''' Filled by LoadStandardVacEnf with exactly the keys VAC1 to VAC4 and ENF1, looked up without
    ''' regard to case. CopyGeneralTable indexes it directly while rewriting SysData, so it must be
    ''' loaded before CopyAllTables runs or those lookups throw.
    ''' </summary>
    Private StandardVacEnf As New System.Collections.Generic.Dictionary(Of String, String)(System.StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Conv and NameOpen are the form's result, read through getOpenOrNot and getNameToOpen after
    ''' it closes. They are set only by the ub1 and ub4 handlers.
    ''' </summary>
    Protected Conv As Boolean
    Protected NameOpen As String = ""
    Public ActualCompany As String
    Public FileToFinish As String
    Public UDirAct As String
    Public UComS As String
    Public AnoCal As String
    Public SpareTextOne As String
    Public SpareTextTwo As String
    Public SpareTextThree As String
    Public SpareTextFour As String
    Public SpareTextFive As String
    Public SpareTextSix As String
    Dim vlr() As String
    Dim IDNumber As Integer
    Dim Nn As String
    Dim Ni As String
    Dim Np As String
    Dim Nm As String
    Dim nb As String
    Dim ns As String
    ''' <summary>
    ''' True only when every step of ProcessConversion succeeded. The Finally block uses it to
    ''' choose between dropping the new database and keeping it, and ub1 and ub4 use it to decide
    ''' what closing the form means.
    ''' </summary>
    Dim ConversionTerminada As Boolean

    ''' <summary>
    ''' Connection to the temporary copy of the selected file, never to the file itself. OpenSQLite
    ''' opens it, and ProcessConversion's Finally closes and releases it.
    ''' </summary>
    Private cnSQLite As System.Data.SQLite.SQLiteConnection
    Private cmdSQLite As System.Data.SQLite.SQLiteCommand
    Private rdSQLite As System.Data.SQLite.SQLiteDataReader

    ''' <summary>
    ''' One server connection shared by every step. Its current database moves during a run: the
    ''' connection default, then the new company after ChangeDatabase, then mysql inside
    ''' RegistrarCompaniaConvertida and LimpiarConversionFallida.
    ''' </summary>
    Private cnMaria As MySqlConnector.MySqlConnection
    Private cmdMaria As MySqlConnector.MySqlCommand
    Private rdMaria As MySqlConnector.MySqlDataReader
    ''' <summary>
    ''' Client identity, set only by SetDataOfCompany. While it is blank ProcessConversion refuses
    ''' to start. It is compared with ordinal, case-sensitive equality against the owner stored in
    ''' nm_admin.nm_companies.
    ''' </summary>
    Private TenantKey As String = ""
    ''' <summary>
    ''' Path of the temporary database copy. When it is not empty, the copy and its -wal and -shm
    ''' companions may exist on disk and must be deleted when ProcessConversion ends.
    ''' </summary>
    Private TempSQLiteFile As String = ""

    ''' <summary>
    ''' Fixes the window size and moves Panel1 from its design-time position to one that covers the
    ''' instruction text, so later code only has to toggle its Visible flag.
    ''' </summary>
    Private Sub ConvertScr_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Height = 543
        Me.Width = 1048
        Panel1.Location = New System.Drawing.Point(5, 51)
        PantallaInicial()
    End Sub
    ''' <summary>
    ''' Returns the screen to the file-selection state. Only Cancel and Select are enabled, and
    ''' Convert stays off until ub3 picks a file. CompanyToConvert and the hidden internal name are
    ''' left as they are.
    ''' </summary>
    Private Sub PantallaInicial()
        ub1.Enabled = True
        ub2.Enabled = False
        ub3.Enabled = True
        ub4.Enabled = False
        lbCompConvert.Text = "Nombre Compañía a Convertir"
        ProgressBar1.Value = 0
        ProgressBar2.Value = 0
        ProgressBar3.Value = 0
        ProgressBar4.Value = 0
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Drops the database created by a failed or cancelled run. It switches to mysql first so the
    ''' connection is not using the database it drops. Doubling backticks keeps the name a single
    ''' quoted identifier. Errors are only shown, never rethrown, because this runs inside a Finally
    ''' block.
    ''' </summary>
    Private Sub LimpiarConversionFallida(DatabaseName As String)
        Try
            If cnMaria Is Nothing Then Exit Sub
            If cnMaria.State <> ConnectionState.Open Then cnMaria.Open()
            cnMaria.ChangeDatabase("mysql")
            Using cmd As New MySqlConnector.MySqlCommand("DROP DATABASE IF EXISTS `" & DatabaseName.Replace("`", "``") & "`", cnMaria)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            RenvoDor.Show("No fue posible limpiar la conversión fallida: " & ex.Message, MsgBoxStyle.Critical, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole migration on the UI thread as a fixed chain. Each step shows its own message
    ''' and returns False, and Exit Sub still passes through the Finally block. The order matters:
    ''' the owner check comes before CompanyExists, which may drop a database. The standards load
    ''' before the table copy that uses them. The rates run after PMDat has been filled.
    ''' Registration runs last, so only a complete database gets registered.
    ''' </summary>
    Private Sub ProcessConversion()
        ' Without a client key, neither ownership nor registration can be checked, so nothing is
        ' touched.
        If String.IsNullOrWhiteSpace(TenantKey) Then
            RenvoDor.Show("Debe iniciar la conversión desde Nóminas para identificar al cliente.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        ' Shows the progress panel with the "processing" message. Refresh paints it before the
        ' long synchronous work blocks the message loop.
        Panel1.BringToFront()
        Panel1.Visible = True
        Panel2.Visible = False
        Panel3.Visible = True
        ck01.Enabled = False
        CancelConversion = False
        Me.Refresh()
        ConversionTerminada = False

        ' Locks every button except ub4. ub4_Click reads ub4's caption to decide whether a click
        ' stops the run or exits, so the caption must be the stop text here.
        ub1.Enabled = False
        ub2.Enabled = False
        ub3.Enabled = False
        ub4.Text = "Detener Conversión"
        ub4.Enabled = True

        ' The hidden label holds the internal name that ub3 derived from the selected file name
        ' through CleanCompanyName. It becomes the name of the server database.
        Dim DatabaseName As String = lbNombreUsar.Text
        ' Becomes True only after CreateCompany succeeds. A failure before that point therefore
        ' never drops a database this run did not create, such as an existing one the user chose
        ' to keep.
        Dim NewCompanyCreated As Boolean = False

        Try
            If Not OpenSQLite() Then Exit Sub
            If Not RepararMedicare2026SQLite() Then Exit Sub
            If Not OpenMariaDB() Then Exit Sub
            If Not ValidarPropietarioCompania(DatabaseName) Then Exit Sub
            ' CompanyExists returns True to mean stop: the user kept the existing database, or the
            ' check failed. When the user agreed to replace it, the old database has already been
            ' dropped and False comes back.
            If CompanyExists(DatabaseName) Then Exit Sub
            If CancelConversion Then Exit Sub
            If Not CreateCompany(DatabaseName) Then Exit Sub
            NewCompanyCreated = True
            If Not ChangeDatabase(DatabaseName) Then Exit Sub
            If Not ExecuteSqlScript() Then Exit Sub
            If Not LoadStandardVacEnf() Then Exit Sub
            If Not CopyAllTables() Then Exit Sub
            If CancelConversion Then Exit Sub
            ' Runs after the table copy, so it compares the local rates with whatever PMDat holds
            ' once the script and the copied data are in place.
            If Not SetLatestPMDat() Then Exit Sub
            If CancelConversion Then Exit Sub
            If Not RegistrarCompaniaConvertida() Then Exit Sub

            ' Clearing the flag and setting ConversionTerminada on success keeps the Finally block from dropping
            ' the finished database.
            NewCompanyCreated = False
            ConversionTerminada = True

        Catch ex As Exception
            ' Unexpected errors land here. The Finally block below still drops the new database if
            ' one was created.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            If Not ConversionTerminada Then
                ' Must run before cnMaria is disposed further down, because it needs the open
                ' server connection.
                If NewCompanyCreated Then LimpiarConversionFallida(DatabaseName)
            End If
            ' The connection string sets Pooling=False, so closing really releases the file
            ' handle. Without that, the temporary files below could not be deleted.
            If cnSQLite IsNot Nothing Then
                If cnSQLite.State = ConnectionState.Open Then cnSQLite.Close()
                cnSQLite.Dispose()
                cnSQLite = Nothing
            End If
            ' Failures deleting temporary files are ignored so that releasing the server
            ' connection and resetting the screen still happen.
            Try
                If TempSQLiteFile <> "" Then
                    If File.Exists(TempSQLiteFile) Then File.Delete(TempSQLiteFile)
                    If File.Exists(TempSQLiteFile & "-wal") Then File.Delete(TempSQLiteFile & "-wal")
                    If File.Exists(TempSQLiteFile & "-shm") Then File.Delete(TempSQLiteFile & "-shm")
                    TempSQLiteFile = ""
                End If
            Catch
            End Try
            If cnMaria IsNot Nothing Then
                cnMaria.Dispose()
                cnMaria = Nothing
            End If
            ' Every run ends showing the finish panel with ub4 captioned "Salir". After a failure
            ' PantallaInicial hides Panel1 again, so the finish panel stays visible only after a
            ' success.
            Panel3.Visible = False
            Panel2.Visible = True
            ub4.Text = "Salir"
            ck01.Enabled = True
            If Not ConversionTerminada Then PantallaInicial()
        End Try
    End Sub

    ''' <summary>
    ''' Checks ownership again just before writing, then records the database under the current
    ''' client. ExecuteScalar returns Nothing when no row exists, which counts as free. If the
    ''' insert hits an existing unique key, only active is set back to 1 and the stored client and
    ''' display name stay as they were. The display name is the same internal name.
    ''' </summary>
    Private Function RegistrarCompaniaConvertida() As Boolean
        Try
            If String.IsNullOrWhiteSpace(TenantKey) Then Throw New Exception("No se pudo identificar el cliente conectado.")

            ' Both statements name nm_admin explicitly, so they do not depend on the current
            ' database. The connection leaves the new company database here.
            cnMaria.ChangeDatabase("mysql")
            Using cmd As New MySqlConnector.MySqlCommand("SELECT tenant_key FROM nm_admin.nm_companies WHERE db_name=@db", cnMaria)
                cmd.Parameters.AddWithValue("@db", lbNombreUsar.Text)
                Dim tenantExistente = cmd.ExecuteScalar()
                If tenantExistente IsNot Nothing AndAlso tenantExistente.ToString() <> TenantKey Then Throw New Exception("La compañía está registrada a otro cliente.")
            End Using

            Dim SqlText As String = "INSERT INTO nm_admin.nm_companies (tenant_key,db_name,display_name,active) VALUES (@t,@db,@name,1) ON DUPLICATE KEY UPDATE active=1"

            Using cmd2 As New MySqlConnector.MySqlCommand(SqlText, cnMaria)
                cmd2.Parameters.AddWithValue("@t", TenantKey)
                cmd2.Parameters.AddWithValue("@db", lbNombreUsar.Text)
                cmd2.Parameters.AddWithValue("@name", lbNombreUsar.Text)
                cmd2.ExecuteNonQuery()
            End Using

            Return True

        Catch ex As Exception
            RenvoDor.Show("Error registrando la compañía convertida: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works on a uniquely named copy in the temp folder. The original file is therefore never
    ''' changed by the Medicare update and is not held open. The -wal and -shm files are copied with
    ''' it so that committed changes still in the write-ahead log are visible in the copy.
    ''' </summary>
    Private Function OpenSQLite() As Boolean
        Try
            ' Releases a connection left over from an earlier run before the copy is replaced.
            If cnSQLite IsNot Nothing Then
                If cnSQLite.State = ConnectionState.Open Then cnSQLite.Close()
                cnSQLite.Dispose()
                cnSQLite = Nothing
            End If
            Dim tempDirectory As String = System.IO.Path.GetTempPath()
            If Not System.IO.Directory.Exists(tempDirectory) Then
                System.IO.Directory.CreateDirectory(tempDirectory)
            End If
            ' A new GUID per run means a leftover copy from another run can never collide with
            ' this one.
            TempSQLiteFile = System.IO.Path.Combine(tempDirectory, "AimConvert_" & Guid.NewGuid().ToString("N") & ".nmd")
            File.Copy(CompanyToConvert, TempSQLiteFile, True)
            Dim sourceWalFile = CompanyToConvert & "-wal"
            Dim sourceShmFile = CompanyToConvert & "-shm"
            If File.Exists(sourceWalFile) Then File.Copy(sourceWalFile, TempSQLiteFile & "-wal", True)
            If File.Exists(sourceShmFile) Then File.Copy(sourceShmFile, TempSQLiteFile & "-shm", True)
            cnSQLite = New System.Data.SQLite.SQLiteConnection("Data Source=" & TempSQLiteFile & ";Version=3;Pooling=False;")
            cnSQLite.Open()
            Return True
        Catch ex As Exception
            MsgBox("Error abriendo SQLite:" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inside one transaction on the temporary copy, fills the Medicare subject wages for payroll
    ''' rows in the one calendar year the WHERE clause bounds. FechaNM is compared as yyyyMMdd text.
    ''' A row qualifies only if both subject totals are zero while payments and the Medicare
    ''' deduction are positive. Example: TotalPagos 500 with EmpAgrNS null gives TotSujMR 500 and
    ''' leaves TotSujMA at 0. The same row with EmpAgrNS 1 gives TotSujMA 500 instead.
    ''' </summary>
    Private Function RepararMedicare2026SQLite() As Boolean
        Try
            Using Transaccion = cnSQLite.BeginTransaction()
                Using cmd = cnSQLite.CreateCommand()
                    cmd.Transaction = Transaccion
                    cmd.CommandText = "UPDATE Nominas SET TotSujMR=CASE WHEN COALESCE(EmpAgrNS,0)=0 THEN TotalPagos ELSE TotSujMR END, TotSujMA=CASE WHEN COALESCE(EmpAgrNS,0)<>0 THEN TotalPagos ELSE TotSujMA END WHERE FechaNM>='20260101' AND FechaNM<='20261231' AND COALESCE(TotalPagos,0)>0 AND COALESCE(DedMedicare,0)>0 AND COALESCE(TotSujMR,0)=0 AND COALESCE(TotSujMA,0)=0"
                    cmd.ExecuteNonQuery()
                End Using
                Transaccion.Commit()
            End Using
            Return True
        Catch ex As Exception
            MsgBox("No fue posible reparar los salarios sujetos a Medicare antes de la conversión." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A new connection each run, because ProcessConversion disposes the previous one. The error
    ''' text is chosen through Variables.MsgId and shown by ShowErrorDialog.
    ''' </summary>
    Private Function OpenMariaDB() As Boolean
        Try
            cnMaria = New MySqlConnector.MySqlConnection(ConnString)
            cnMaria.Open()
            Return True
        Catch ex As Exception
            Variables.MsgId = "NoPuedoAbrirDataMDB"
            ShowErrorDialog(Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes a registry row only when both the database name and the current client key match, so
    ''' another client's row is never removed.
    ''' </summary>
    Private Function EliminarRegistroCompania(DatabaseName As String) As Boolean
        Try
            Using verificacionTransaccion = cnMaria.BeginTransaction()
                Dim verificacionSQL = "DELETE FROM nm_admin.nm_companies WHERE db_name=@db AND tenant_key=@tenant"
                Using verificacion = New MySqlConnector.MySqlCommand(verificacionSQL, cnMaria, verificacionTransaccion)
                    verificacion.Parameters.AddWithValue("@db", DatabaseName)
                    verificacion.Parameters.AddWithValue("@tenant", TenantKey)
                    verificacion.ExecuteNonQuery()
                End Using
                verificacionTransaccion.Commit()
            End Using
            Return True
        Catch ex As Exception
            RenvoDor.Show("No fue posible eliminar el registro de la compañía: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The return value means stop, not exists. If no schema has the name, it returns False and
    ''' creation goes ahead. Otherwise it asks through ShowErrorDialog. An answer of 1 ends the
    ''' conversion, and any other answer drops the existing schema so CreateCompany can reuse the
    ''' name. Any error returns True, so nothing is created on top of an unknown state.
    ''' </summary>
    Private Function CompanyExists(DatabaseName As String) As Boolean
        Try
            Using cmdCheck As New MySqlConnector.MySqlCommand("SELECT SCHEMA_NAME FROM INFORMATION_SCHEMA.SCHEMATA WHERE SCHEMA_NAME=@DB", cnMaria)
                cmdCheck.Parameters.AddWithValue("@DB", DatabaseName)

                Dim exists As Object = cmdCheck.ExecuteScalar()

                If exists Is Nothing Then
                    Return False
                End If
            End Using

            Variables.MsgId = "YaExisteCompania"
            Variables.valor = DatabaseName
            ShowErrorDialog(Me)

            If Variables.answer = 1 Then
                Return True
            End If

            ' Unlike LimpiarConversionFallida, this has no IF EXISTS, because the schema was just
            ' seen to exist.
            Using cmdDrop As New MySqlConnector.MySqlCommand("DROP DATABASE `" & DatabaseName.Replace("`", "``") & "`", cnMaria)
                cmdDrop.ExecuteNonQuery()
            End Using

            Return False

        Catch ex As Exception
            MsgBox("No fue posible verificar o sustituir la compañía." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Conversión de Compañía")
            Return True
        End Try
    End Function

    ''' <summary>
    ''' A name with no registry row, or one registered to this same client (exact ordinal match),
    ''' may be converted or replaced. Any other owner, or any error, returns False. Because this
    ''' runs before CompanyExists, another client's database is never dropped.
    ''' </summary>
    Private Function ValidarPropietarioCompania(DatabaseName As String) As Boolean
        Try
            Using cmdOwner As New MySqlConnector.MySqlCommand("SELECT tenant_key FROM nm_admin.nm_companies WHERE db_name=@db", cnMaria)
                cmdOwner.Parameters.AddWithValue("@db", DatabaseName)
                Dim owner = cmdOwner.ExecuteScalar()
                If owner Is Nothing Then
                    Return True
                ElseIf String.Equals(owner.ToString(), TenantKey, StringComparison.Ordinal) Then
                    Return True
                End If
            End Using

            RenvoDor.Show("Esta compañía pertenece a otro cliente y no puede sustituirse.", MsgBoxStyle.Critical, "Atención")
            Return False
        Catch ex As Exception
            RenvoDor.Show("No fue posible verificar el propietario: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Creates the schema with the utf8mb4 character set. The command is kept in the shared
    ''' cmdMaria field, which ExecuteSqlScript later overwrites.
    ''' </summary>
    Private Function CreateCompany(DatabaseName As String) As Boolean
        Try
            cmdMaria = New MySqlConnector.MySqlCommand("CREATE DATABASE `" & DatabaseName.Replace("`", "``") & "` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci", cnMaria)
            cmdMaria.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Makes the new company the current database, because the script and all inserts use table
    ''' names with no database qualifier.
    ''' </summary>
    Private Function ChangeDatabase(DatabaseName As String) As Boolean
        Try
            cnMaria.ChangeDatabase(DatabaseName)
            Return True
        Catch ex As Exception
            MsgBox("No fue posible seleccionar la compañía creada." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Splits the script at every semicolon and runs the pieces in order, so the script must not
    ''' use semicolons inside strings or routine bodies. Example: "CREATE TABLE a(x INT);\r\nCREATE
    ''' TABLE b(y INT);\r\n" splits into three pieces, and the last one trims to "" and is skipped.
    ''' SqlText is declared outside the Try so the error message can show the statement that failed.
    ''' </summary>
    Private Function ExecuteSqlScript() As Boolean
        Dim SqlText As String

        SqlText = ""
        Try
            Dim ScriptFile As String = Path.Combine(AppDir, "ZenvaNor.sql")

            If Not File.Exists(ScriptFile) Then
                MsgBox("No se encontró el archivo ZenvaNor.sql.", MsgBoxStyle.Critical)
                Return False
            End If

            Dim Statements As String() = File.ReadAllText(ScriptFile).Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)

            For Each Statement As String In Statements
                ' A cancel stops the script between statements. The half-built database is then
                ' dropped by ProcessConversion's cleanup.
                If CancelConversion Then Return False

                SqlText = Statement.Trim()

                If SqlText <> "" Then
                    cmdMaria = New MySqlConnector.MySqlCommand(SqlText, cnMaria)
                    cmdMaria.ExecuteNonQuery()
                End If

                Application.DoEvents()
            Next

            If CancelConversion Then Return False
            ' This bar has no intermediate steps. It goes straight from 0 to 100 once every
            ' statement has run.
            ProgressBar1.Value = 100
            Application.DoEvents()

            Return True
        Catch ex As Exception
            ProgressBar1.Value = 0
            MsgBox("Error ejecutando:" & vbCrLf & vbCrLf &
                SqlText & vbCrLf & vbCrLf &
                ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the tables in whichever database the connection currently uses, through DATABASE().
    ''' </summary>
    Private Function CountMariaTables() As Integer
        cmdMaria = New MySqlConnector.MySqlCommand(
        "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = DATABASE()", cnMaria)
        Return CInt(cmdMaria.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Copies every user table of the source in name order, then Empleados, then Nominas. Those two
    ''' are excluded from the list because they have their own converters and progress bars. Each
    ''' table is committed in its own transaction, so a later failure leaves earlier tables in
    ''' place, and only dropping the whole database undoes them.
    ''' </summary>
    Private Function CopyAllTables() As Boolean
        Try
            Dim Tables As New List(Of String)()

            Using CmdTables As New System.Data.SQLite.SQLiteCommand("SELECT name FROM sqlite_master WHERE type='table' ORDER BY name", cnSQLite)
                Using ReaderTables As System.Data.SQLite.SQLiteDataReader = CmdTables.ExecuteReader()
                    While ReaderTables.Read()
                        Dim tableName As String = ReaderTables("name").ToString()
                        ' SQLite's internal tables, such as sqlite_sequence, have no counterpart
                        ' in the server schema.
                        If tableName.StartsWith("sqlite_", StringComparison.OrdinalIgnoreCase) Then Continue While
                        If tableName = "Totales" OrElse tableName = "Empleados" OrElse tableName = "Nominas" Then Continue While

                        Tables.Add(tableName)
                    End While
                End Using
            End Using

            'ProgressBar2 = tablas generales.
            ProgressBar2.Minimum = 0
            ' The maximum is kept at 1 or more so an empty table list still gives the bar a valid
            ' range.
            ProgressBar2.Maximum = Math.Max(Tables.Count, 1)
            ProgressBar2.Value = 0

            'ProgressBar3 = Empleados.
            ProgressBar3.Minimum = 0
            ' Temporary ranges only. CopyEmployeesTable and CopyNominasTable set the real maxima
            ' from their row counts.
            ProgressBar3.Maximum = 1
            ProgressBar3.Value = 0

            'ProgressBar4 = Nominas.
            ProgressBar4.Minimum = 0
            ProgressBar4.Maximum = 1
            ProgressBar4.Value = 0

            For Each tableName As String In Tables
                If CancelConversion Then
                    Return False
                End If

                If Not CopyGeneralTable(tableName) Then
                    Return False
                End If

                ProgressBar2.Value += 1
                Application.DoEvents()
            Next

            If CancelConversion Then
                Return False
            End If

            If Not CopyEmployeesTable() Then
                Return False
            End If

            If CancelConversion Then
                Return False
            End If

            If Not CopyNominasTable() Then
                Return False
            End If

            If CancelConversion Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ' The message adds the source path, whether it exists and the SQLite connection state,
            ' to help tell a bad file from a failed read.
            MsgBox("Archivo: " & CompanyToConvert & vbCrLf &
           "Existe: " & File.Exists(CompanyToConvert).ToString() & vbCrLf &
           "Connection State: " & If(cnSQLite IsNot Nothing, cnSQLite.State.ToString(), "Nothing") & vbCrLf & vbCrLf &
           ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies one table as-is, using the source column names as destination names, so the script
    ''' must have created matching tables and columns. Rows go out as multi-row INSERTs with
    ''' numbered parameters. A batch is sent at 500 rows or at 10,000 parameters, whichever comes
    ''' first. Example: with 30 columns, 334 rows make 10,020 parameters, so that batch is sent
    ''' after 334 rows rather than 500.
    ''' </summary>
    Private Function CopyGeneralTable(TableName As String) As Boolean
        Try
            Using transaction As MySqlConnector.MySqlTransaction = cnMaria.BeginTransaction()
                ' The source name is quoted with double quotes and embedded quotes doubled. The
                ' destination uses backticks, so each engine gets its own quoting.
                Using cmd As New System.Data.SQLite.SQLiteCommand("SELECT * FROM """ & TableName.Replace("""", """""") & """", cnSQLite)
                    Using rdr As System.Data.SQLite.SQLiteDataReader = cmd.ExecuteReader()
                        ' An empty table commits an empty transaction and inserts nothing. No
                        ' INSERT without VALUES is ever built.
                        If Not rdr.HasRows Then
                            transaction.Commit()
                            Return True
                        End If
                        Dim Columns As New List(Of String)()
                        Dim SourceIndexes As New List(Of Integer)()
                        For I As Integer = 0 To rdr.FieldCount - 1
                            Dim SourceName As String = rdr.GetName(I)
                            ' This one column of F940PR is left out of both the column list and
                            ' the values.
                            If TableName.Equals("F940PR", StringComparison.OrdinalIgnoreCase) AndAlso SourceName.Equals("pNumSub", StringComparison.OrdinalIgnoreCase) Then Continue For
                            Columns.Add("`" & SourceName.Replace("`", "``") & "`")
                            SourceIndexes.Add(I)
                        Next
                        Dim BatchSize As Integer = 500
                        Dim Rows As New List(Of String)()
                        Dim ParameterNumber As Integer = 0
                        Using InsertCmd As New MySqlConnector.MySqlCommand("", cnMaria, transaction)
                            InsertCmd.CommandTimeout = 300
                            While rdr.Read()
                                If CancelConversion Then
                                    transaction.Rollback()
                                    Return False
                                End If
                                Dim Placeholders As New List(Of String)()
                                For Each I As Integer In SourceIndexes
                                    Dim SourceName As String = rdr.GetName(I)
                                    Dim ParameterName As String = "@p" & ParameterNumber.ToString()
                                    Dim Value As Object = If(rdr.IsDBNull(I), DBNull.Value, rdr.GetValue(I))
                                    If TableName.Equals("SysData", StringComparison.OrdinalIgnoreCase) Then
                                        ' SysData values are replaced, not copied. The four
                                        ' vacation fields and the first sick-leave field take the
                                        ' standard formulas. The other sick-leave fields are
                                        ' blanked. PerPosicion is cut to its first 20 characters,
                                        ' so a 25-character value keeps characters 1 to 20 and
                                        ' null stays null.
                                        Select Case SourceName
                                            Case "SysVac1"
                                                Value = StandardVacEnf("VAC1")
                                            Case "SysVac2"
                                                Value = StandardVacEnf("VAC2")
                                            Case "SysVac3"
                                                Value = StandardVacEnf("VAC3")
                                            Case "SysVac4"
                                                Value = StandardVacEnf("VAC4")
                                            Case "SysEnf1"
                                                Value = StandardVacEnf("ENF1")
                                            Case "SysEnf2"
                                                Value = ""
                                            Case "SysEnf3"
                                                Value = ""
                                            Case "SysEnf4"
                                                Value = ""
                                            Case "PerPosicion"
                                                If Value IsNot DBNull.Value Then Value = Value.ToString().Substring(0, Math.Min(Value.ToString().Length, 20))
                                        End Select
                                    End If
                                    InsertCmd.Parameters.AddWithValue(ParameterName, Value)
                                    Placeholders.Add(ParameterName)
                                    ParameterNumber += 1
                                Next
                                Rows.Add("(" & String.Join(",", Placeholders) & ")")
                                ' After a send, parameter numbering restarts at @p0, because the
                                ' collection is cleared along with the row list.
                                If Rows.Count >= BatchSize OrElse InsertCmd.Parameters.Count >= 10000 Then
                                    InsertCmd.CommandText = "INSERT INTO `" & TableName.Replace("`", "``") & "` (" & String.Join(",", Columns) & ") VALUES " & String.Join(",", Rows)
                                    InsertCmd.ExecuteNonQuery()
                                    InsertCmd.Parameters.Clear()
                                    Rows.Clear()
                                    ParameterNumber = 0
                                    Application.DoEvents()
                                End If
                            End While
                            ' A cancel seen after the last row still rolls back, so a cancelled
                            ' table is never committed half done.
                            If CancelConversion Then
                                transaction.Rollback()
                                Return False
                            End If
                            ' Sends the final partial batch. For example, 1,234 rows with few
                            ' columns go out as 500, 500 and then these 234.
                            If Rows.Count > 0 Then
                                InsertCmd.CommandText = "INSERT INTO `" & TableName.Replace("`", "``") & "` (" & String.Join(",", Columns) & ") VALUES " & String.Join(",", Rows)
                                InsertCmd.ExecuteNonQuery()
                            End If
                        End Using
                    End Using
                End Using
                ' Commit comes only after every batch, so each table shows up on the server all at
                ' once or not at all.
                transaction.Commit()
            End Using
            Return True
        Catch ex As Exception
            MsgBox("Error copiando tabla " & TableName & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies Empleados with all columns under their own names. The row count is taken first so the
    ''' bar can show progress, which advances once per batch and once at the end. It uses the same
    ''' batching rule as CopyGeneralTable.
    ''' </summary>
    Private Function CopyEmployeesTable() As Boolean
        Try
            Dim TotalEmployees As Integer
            Using CountCommand As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM [Empleados]", cnSQLite)
                TotalEmployees = Convert.ToInt32(CountCommand.ExecuteScalar())
            End Using
            ProgressBar3.Minimum = 0
            ProgressBar3.Maximum = Math.Max(TotalEmployees, 1)
            ProgressBar3.Value = 0
            Using transaction As MySqlConnector.MySqlTransaction = cnMaria.BeginTransaction()
                Using cmd As New System.Data.SQLite.SQLiteCommand("SELECT * FROM [Empleados]", cnSQLite)
                    Using rdr As System.Data.SQLite.SQLiteDataReader = cmd.ExecuteReader()
                        If Not rdr.HasRows Then
                            transaction.Commit()
                            Return True
                        End If
                        Dim Columns As New List(Of String)()
                        For I As Integer = 0 To rdr.FieldCount - 1
                            Columns.Add("`" & rdr.GetName(I).Replace("`", "``") & "`")
                        Next
                        Dim BatchSize As Integer = 500
                        Dim Rows As New List(Of String)()
                        Dim ParameterNumber As Integer = 0
                        Dim ProcessedRows As Integer = 0
                        Using InsertCmd As New MySqlConnector.MySqlCommand("", cnMaria, transaction)
                            InsertCmd.CommandTimeout = 300
                            While rdr.Read()
                                If CancelConversion Then
                                    transaction.Rollback()
                                    Return False
                                End If
                                Dim Placeholders As New List(Of String)()
                                For I As Integer = 0 To rdr.FieldCount - 1
                                    Dim ColumnName = rdr.GetName(I)
                                    Dim ParameterName = "@p" & ParameterNumber.ToString()
                                    Dim Value As Object = If(rdr.IsDBNull(I), DBNull.Value, rdr.GetValue(I))
                                    ' Vacation and sick-leave columns go through
                                    ' ConvertVacEnfFormula, and null becomes an empty string.
                                    ' Non-numeric EmpSort values and all other columns pass
                                    ' through unchanged.
                                    Select Case ColumnName
                                        'Vacaciones.
                                        Case "Vac1", "Vac2", "Vac3", "Vac4", "Enf1", "Enf2", "Enf3", "Enf4"
                                            If Value Is DBNull.Value Then
                                                Value = ""
                                            Else
                                                Value = ConvertVacEnfFormula(Value.ToString())
                                            End If
                                            'EmpSort que solo debe contener números.
                                        Case "EmpSort"
                                            If Value IsNot DBNull.Value AndAlso IsNumeric(Value.ToString()) Then
                                                ' Pads to seven digits. "42" becomes "0000042". A
                                                ' fraction is rounded by the format, so "12.7"
                                                ' becomes "0000013".
                                                Value = Val(Value.ToString()).ToString("0000000")
                                            End If
                                    End Select
                                    InsertCmd.Parameters.AddWithValue(ParameterName, Value)
                                    Placeholders.Add(ParameterName)
                                    ParameterNumber += 1
                                Next
                                Rows.Add("(" & String.Join(",", Placeholders) & ")")
                                ProcessedRows += 1
                                If Rows.Count >= BatchSize OrElse InsertCmd.Parameters.Count >= 10000 Then
                                    InsertCmd.CommandText = "INSERT INTO `Empleados` (" &
                                    String.Join(",", Columns) &
                                    ") VALUES " &
                                    String.Join(",", Rows)
                                    InsertCmd.ExecuteNonQuery()
                                    InsertCmd.Parameters.Clear()
                                    Rows.Clear()
                                    ParameterNumber = 0
                                    ProgressBar3.Value = Math.Min(ProcessedRows, ProgressBar3.Maximum)
                                    Application.DoEvents()
                                End If
                            End While
                            If CancelConversion Then
                                transaction.Rollback()
                                Return False
                            End If
                            If Rows.Count > 0 Then
                                InsertCmd.CommandText = "INSERT INTO `Empleados` (" &
                                String.Join(",", Columns) &
                                ") VALUES " &
                                String.Join(",", Rows)
                                InsertCmd.ExecuteNonQuery()
                            End If
                            ProgressBar3.Value = Math.Min(ProcessedRows, ProgressBar3.Maximum)
                            Application.DoEvents()
                        End Using
                    End Using
                End Using
                ' Checked again after the readers close and just before the commit, so a late stop
                ' request still discards this table.
                If CancelConversion Then
                    transaction.Rollback()
                    Return False
                End If
                transaction.Commit()
            End Using
            Return True
        Catch ex As Exception
            MsgBox("Error copiando tabla Empleados" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies Nominas from the temporary copy, so the Medicare values filled by
    ''' RepararMedicare2026SQLite are the ones sent. Six columns are dropped, matched without regard
    ''' to case. DedAdic4 and DedAdic5 are written into Prestamo1 and Prestamo2. Values themselves
    ''' are not changed. Batching and progress follow CopyEmployeesTable.
    ''' </summary>
    Private Function CopyNominasTable() As Boolean
        Try
            Dim TotalNomina As Integer
            Using CountNomina As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM [Nominas]", cnSQLite)
                TotalNomina = Convert.ToInt32(CountNomina.ExecuteScalar())
            End Using
            ProgressBar4.Minimum = 0
            ProgressBar4.Maximum = Math.Max(TotalNomina, 1)
            ProgressBar4.Value = 0
            Using transaction As MySqlConnector.MySqlTransaction = cnMaria.BeginTransaction()
                Using cmd As New System.Data.SQLite.SQLiteCommand("SELECT * FROM [Nominas]", cnSQLite)
                    Using rdr As System.Data.SQLite.SQLiteDataReader = cmd.ExecuteReader()
                        If Not rdr.HasRows Then
                            transaction.Commit()
                            Return True
                        End If
                        Dim Columns As New List(Of String)()
                        Dim SourceIndexes As New List(Of Integer)()
                        For I As Integer = 0 To rdr.FieldCount - 1
                            Dim SourceName As String = rdr.GetName(I)
                            Dim DestinationName As String
                            Select Case SourceName.ToLowerInvariant()
                                Case "pid", "comdedadic4", "comdedadic5", "userdefinecant", "comuserdef", "userdefinecom"
                                    Continue For
                                Case Else
                                    DestinationName = SourceName
                                    ' Only the destination name changes. The value still comes
                                    ' from the same source index kept in SourceIndexes.
                                    If SourceName.Equals("DedAdic4", StringComparison.OrdinalIgnoreCase) Then DestinationName = "Prestamo1"
                                    If SourceName.Equals("DedAdic5", StringComparison.OrdinalIgnoreCase) Then DestinationName = "Prestamo2"
                            End Select
                            Columns.Add("`" & DestinationName.Replace("`", "``") & "`")
                            SourceIndexes.Add(I)
                        Next
                        Dim BatchSize As Integer = 500
                        Dim Rows As New List(Of String)()
                        Dim ParameterNumber As Integer = 0
                        Dim ProcessedRows As Integer = 0
                        Using InsertCmd As New MySqlConnector.MySqlCommand("", cnMaria, transaction)
                            InsertCmd.CommandTimeout = 300
                            While rdr.Read()
                                If CancelConversion Then
                                    transaction.Rollback()
                                    Return False
                                End If
                                Dim Placeholders As New List(Of String)()
                                For Each I As Integer In SourceIndexes
                                    Dim ParameterName As String = "@p" & ParameterNumber.ToString()
                                    Dim Value As Object = If(rdr.IsDBNull(I), DBNull.Value, rdr.GetValue(I))
                                    InsertCmd.Parameters.AddWithValue(ParameterName, Value)
                                    Placeholders.Add(ParameterName)
                                    ParameterNumber += 1
                                Next
                                Rows.Add("(" & String.Join(",", Placeholders) & ")")
                                ProcessedRows += 1
                                If Rows.Count >= BatchSize OrElse InsertCmd.Parameters.Count >= 10000 Then
                                    InsertCmd.CommandText = "INSERT INTO `Nominas` (" &
                    String.Join(",", Columns) &
                    ") VALUES " &
                    String.Join(",", Rows)
                                    InsertCmd.ExecuteNonQuery()
                                    InsertCmd.Parameters.Clear()
                                    Rows.Clear()
                                    ParameterNumber = 0
                                    ProgressBar4.Value = Math.Min(ProcessedRows, ProgressBar4.Maximum)
                                    Application.DoEvents()
                                End If
                            End While
                            If CancelConversion Then
                                transaction.Rollback()
                                Return False
                            End If
                            If Rows.Count > 0 Then
                                InsertCmd.CommandText = "INSERT INTO `Nominas` (" &
                                String.Join(",", Columns) &
                                ") VALUES " &
                                String.Join(",", Rows)
                                InsertCmd.ExecuteNonQuery()
                            End If
                            ProgressBar4.Value = Math.Min(ProcessedRows, ProgressBar4.Maximum)
                            Application.DoEvents()
                        End Using
                    End Using
                End Using
                If CancelConversion Then
                    transaction.Rollback()
                    Return False
                End If
                transaction.Commit()
            End Using
            Return True
        Catch ex As Exception
            MsgBox("Error copiando tabla Nominas" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the first "&lt;hH:M&gt;" tag as days, taking 8 hours per day and keeping the text
    ''' around the tag. Example: "x&lt;h12:00&gt;y" gives 12 hours, 1.5 days, "x&lt;d1.50&gt;y".
    ''' "&lt;h4:30&gt;" gives 4.5 / 8 = 0.5625, written "&lt;d0.56&gt;". A formula with no tag, no
    ''' closing "&gt;", no single colon or a non-numeric part comes back unchanged.
    ''' </summary>
    Private Function ConvertVacEnfFormula(Formula As String) As String
        If String.IsNullOrWhiteSpace(Formula) Then
            Return ""
        End If

        Dim startPos As Integer = Formula.IndexOf("<h", StringComparison.OrdinalIgnoreCase)

        If startPos < 0 Then
            Return Formula
        End If

        Dim endPos As Integer = Formula.IndexOf(">", startPos)

        If endPos < 0 Then
            Return Formula
        End If

        ' The text between "<h" and ">". Split on ":" it must give exactly two parts, so "8" or
        ' "1:2:3" leave the formula untouched.
        Dim currentValue As String = Formula.Substring(startPos + 2, endPos - startPos - 2)
        Dim parts As String() = currentValue.Split(":"c)

        If parts.Length <> 2 Then
            Return Formula
        End If

        Dim hours As Double
        Dim minutes As Double

        If Not Double.TryParse(parts(0), hours) Then
            Return Formula
        End If

        If Not Double.TryParse(parts(1), minutes) Then
            Return Formula
        End If

        Dim totalDias As Double = (hours + (minutes / 60)) / 8
        ' Invariant culture makes the decimal separator always a dot, whatever the machine's
        ' regional settings.
        Dim dayTag As String = "<d" & totalDias.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture) & ">"

        Return Formula.Substring(0, startPos) &
           dayTag &
           Formula.Substring(endPos + 1)
    End Function

    ''' <summary>
    ''' Reads KEY=VALUE lines, skipping blank lines and lines starting with "#". Keys are
    ''' upper-cased and split at the first "=", so "vac1 = A=B" stores VAC1 as "A=B". Lines with no
    ''' key before "=" are ignored, and later lines override earlier ones. If any of the five
    ''' required keys is missing, it throws and returns False, which stops the conversion before any
    ''' table is copied.
    ''' </summary>
    Private Function LoadStandardVacEnf() As Boolean
        Try
            StandardVacEnf.Clear()

            Dim FilePath As String = Path.Combine(AppDir, "AimEstandarVacEnf.nbo")

            If Not File.Exists(FilePath) Then
                Throw New FileNotFoundException("No se encontró el archivo estándar de vacaciones y enfermedad.", FilePath)
            End If

            Dim lines() As String = File.ReadAllLines(FilePath)

            For Each rawLine As String In lines
                Dim Line As String = rawLine.Trim()

                If Line = "" OrElse Line.StartsWith("#") Then
                    Continue For
                End If

                Dim equalPos As Integer = Line.IndexOf("="c)

                If equalPos > 0 Then
                    Dim key As String = Line.Substring(0, equalPos).Trim().ToUpperInvariant()
                    Dim value As String = Line.Substring(equalPos + 1).Trim()

                    If key = "VAC1" OrElse
                   key = "VAC2" OrElse
                   key = "VAC3" OrElse
                   key = "VAC4" OrElse
                   key = "ENF1" Then
                        'Se almacena cada valor para usarlo
                        StandardVacEnf(key) = value
                    End If
                End If
            Next

            If Not StandardVacEnf.ContainsKey("VAC1") OrElse Not StandardVacEnf.ContainsKey("VAC2") OrElse Not StandardVacEnf.ContainsKey("VAC3") OrElse Not StandardVacEnf.ContainsKey("VAC4") OrElse Not StandardVacEnf.ContainsKey("ENF1") Then
                Throw New InvalidDataException("El archivo estándar de vacaciones y enfermedad está incompleto.")
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The only place TenantKey is set. It also clears the selected file, the converted name and
    ''' the hidden database name, so Convert stays disabled until ub3 picks a new file.
    ''' </summary>
    Public Sub SetDataOfCompany(tenant As String)
        TenantKey = tenant
        CompanyToConvert = ""
        FileConverted = ""
        lbNombreUsar.Text = ""
        ub2.Enabled = False
    End Sub

    ''' <summary>
    ''' Read by the caller after the form closes. True means the just-converted company should be
    ''' opened, under the name returned by getNameToOpen.
    ''' </summary>
    Public Function getOpenOrNot()
        Return Conv
    End Function
    Public Function getNameToOpen()
        Return NameOpen
    End Function

    ''' <summary>
    ''' For each of the last five local lines, makes sure PMDat has a row for that year with the
    ''' same twelve values, each compared within 0.0000001. Val reads each field's leading number
    ''' with a dot decimal, and a non-numeric field gives 0. A line without 13 fields is skipped. An
    ''' empty file is not an error, but a missing one is.
    ''' </summary>
    Private Function SetLatestPMDat() As Boolean
        Try
            If Not File.Exists(LocalFile) Then Throw New FileNotFoundException("No se encontró la tabla local de porcientos.", LocalFile)

            Dim Lines() As String = File.ReadAllLines(LocalFile)

            If Lines.Length = 0 Then Return True

            'Se copian solo las últimas 5 líneas.
            Dim StartIndex As Integer = Math.Max(0, Lines.Length - 5)

            ' Each line is handled on its own. If two lines share a year, the second is compared
            ' against rows that may include one the first line just inserted.
            For I As Integer = StartIndex To Lines.Length - 1
                Dim Line As String = Lines(I).Trim()

                If Line = "" Then Continue For

                Dim Parts() As String = Line.Split("|"c)
                If Parts.Length <> 13 Then Continue For

                Dim LocalYear As Integer = CInt(Val(Parts(0)))
                Dim LocalPssE As Double = Val(Parts(1))
                Dim LocalPssP As Double = Val(Parts(2))
                Dim LocalPMeE As Double = Val(Parts(3))
                Dim LocalPMeP As Double = Val(Parts(4))
                Dim LocalPIcE As Double = Val(Parts(5))
                Dim LocalPIcP As Double = Val(Parts(6))
                Dim LocalPDesEst As Double = Val(Parts(7))
                Dim LocalPDesFed As Double = Val(Parts(8))
                Dim LocalPSch As Double = Val(Parts(9))
                Dim LocalMaxSS As Double = Val(Parts(10))
                Dim LocalMaxDes As Double = Val(Parts(11))
                Dim LocalMaxInc As Double = Val(Parts(12))
                Dim Found As Boolean = False
                Dim HasAnyRows As Boolean = False

                'La fecha por defecto de la línea local.
                Dim LatestDate As Date = DateSerial(LocalYear, 1, 1)

                'Se busca existencia del registro en MDB para ese año.
                Dim QueryText As String = "SELECT * FROM PMDat WHERE LEFT(PMFecha,4)=@Ano ORDER BY PMFecha"
                ' Matches on the first four characters of PMFecha, so the comparison relies on
                ' dates being stored as yyyyMMdd text.
                Using Cmd As New MySqlConnector.MySqlCommand(QueryText, cnMaria)
                    Cmd.Parameters.AddWithValue("@Ano", LocalYear.ToString())

                    Using Rdr As MySqlConnector.MySqlDataReader = Cmd.ExecuteReader()
                        While Rdr.Read()
                            HasAnyRows = True
                            Dim CurrentDate As String = Rdr("PMFecha").ToString()

                            Dim ParsedDate As Date
                            If CurrentDate.Length = 8 AndAlso Date.TryParseExact(CurrentDate, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, ParsedDate) Then
                                If ParsedDate > LatestDate Then
                                    LatestDate = ParsedDate
                                End If
                            End If

                            ' The search stops at the first matching row. The latest date is
                            ' needed only when nothing matched, and in that case every row was
                            ' read, so LatestDate holds the true maximum for the year.
                            Found =
            (Math.Abs(CDbl(Rdr("PMPssE")) - LocalPssE) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMPssP")) - LocalPssP) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMPMeE")) - LocalPMeE) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMPMeP")) - LocalPMeP) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMPIcE")) - LocalPIcE) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMPIcP")) - LocalPIcP) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PDesEst")) - LocalPDesEst) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PDesFed")) - LocalPDesFed) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMPSch")) - LocalPSch) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMMSSo")) - LocalMaxSS) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMMDes")) - LocalMaxDes) < 0.0000001) AndAlso
            (Math.Abs(CDbl(Rdr("PMMInc")) - LocalMaxInc) < 0.0000001)
                            If Found Then Exit While
                        End While
                    End Using
                End Using

                'Si no existe se inserta.
                If Not Found Then
                    ' With no rows for the year, the new row is dated January 1. Otherwise it is
                    ' dated the day after the latest valid date. If none of the stored dates
                    ' parse, that is still January 1, giving January 2. A latest date of December
                    ' 31 rolls over into the next year.
                    Dim NewDateText As String = CStr(LocalYear) & "0101"
                    If HasAnyRows Then NewDateText = LatestDate.AddDays(1).ToString("yyyyMMdd")
                    Using CmdIns As New MySqlConnector.MySqlCommand(
                "INSERT INTO PMDat (PMFecha,PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc) " &
                "VALUES (@Fecha,@PssE,@PssP,@PMeE,@PMeP,@PIcE,@PIcP,@PDesEst,@PDesFed,@PSch,@MaxSS,@MaxDes,@MaxInc)", cnMaria)

                        CmdIns.Parameters.AddWithValue("@Fecha", NewDateText)
                        CmdIns.Parameters.AddWithValue("@PssE", LocalPssE)
                        CmdIns.Parameters.AddWithValue("@PssP", LocalPssP)
                        CmdIns.Parameters.AddWithValue("@PMeE", LocalPMeE)
                        CmdIns.Parameters.AddWithValue("@PMeP", LocalPMeP)
                        CmdIns.Parameters.AddWithValue("@PIcE", LocalPIcE)
                        CmdIns.Parameters.AddWithValue("@PIcP", LocalPIcP)
                        CmdIns.Parameters.AddWithValue("@PDesEst", LocalPDesEst)
                        CmdIns.Parameters.AddWithValue("@PDesFed", LocalPDesFed)
                        CmdIns.Parameters.AddWithValue("@PSch", LocalPSch)
                        CmdIns.Parameters.AddWithValue("@MaxSS", LocalMaxSS)
                        CmdIns.Parameters.AddWithValue("@MaxDes", LocalMaxDes)
                        CmdIns.Parameters.AddWithValue("@MaxInc", LocalMaxInc)
                        CmdIns.ExecuteNonQuery()
                    End Using
                End If
            Next

            Return True
        Catch ex As Exception
            MsgBox("No fue posible establecer la tabla actual de porcientos." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cancel. Only when no conversion has finished, it sets Variables.LoopCounter4. It reports
    ''' Conv and FileConverted according to ck01, then closes the form.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If ConversionTerminada = False Then
            Variables.LoopCounter4 = 2232
        End If
        Conv = False
        NameOpen = ""
        If ck01.Checked = True Then
            Conv = True
            NameOpen = FileConverted
        End If
        Me.Close()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Unless My.Settings.NMAviso is True, a notice is shown first. Answer 0 abandons the start and
    ''' resets the screen, and anything else runs the conversion.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        If CompanyToConvert <> "" Then
            If My.Settings.NMAviso = False Then
                Variables.MsgId = "MensajeVacEnf"
                ShowErrorDialog(Me)
                If Variables.answer = 0 Then
                    PantallaInicial()
                    Exit Sub
                End If
            End If
            ProcessConversion()
        End If
    End Sub

    ''' <summary>
    ''' Starts the picker in the ZenvaNorData folder under Documents when that folder exists. It
    ''' stores the full path, shows it, and derives the internal database name from the file name
    ''' through CleanCompanyName. Dismissing the dialog keeps the previous selection.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        Using FileDialog As New OpenFileDialog()
            Dim DefaultDataDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "ZenvaNorData")
            If IO.Directory.Exists(DefaultDataDir) Then
                FileDialog.InitialDirectory = DefaultDataDir
            Else
                FileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If
            FileDialog.Filter = "Nóminas (*.nmd)|*.nmd"
            FileDialog.Title = "Seleccione la compañía a convertir"

            If FileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

            CompanyToConvert = FileDialog.FileName

            lbCompConvert.Text = CompanyToConvert
            lbNombreUsar.Text = CleanCompanyName(IO.Path.GetFileNameWithoutExtension(CompanyToConvert))
            ub2.Enabled = True
        End Using
    End Sub

    ''' <summary>
    ''' ub4 has two jobs, chosen by its caption. During a run it raises the stop flag and disables
    ''' itself, and the running step rolls back at its next check. Once the caption is "Salir", a
    ''' successful run with ck01 checked closes the form and reports the new internal database name.
    ''' Otherwise the screen goes back to file selection and the form stays open.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        If ub4.Text = "Detener Conversión" Then
            CancelConversion = True
            ub4.Enabled = False
        Else
            If ConversionTerminada AndAlso ck01.Checked Then
                NameOpen = lbNombreUsar.Text
                Conv = True
                Me.Close()
            Else
                NameOpen = ""
                Conv = False
                PantallaInicial()
            End If
        End If
    End Sub
End Class
