Imports MySqlConnector

Module Database

    ''' <summary>
    ''' Shared reader used only by ReadDatosSys; CheckSiHayNominas and GetTotalesFlat declare a
    ''' local rd that hides this field, so their readers never touch it.
    ''' </summary>
    Private rd As MySqlDataReader

    ''' <summary>
    ''' GetTotalesFlat runs whatever text is in this field, so a caller must assign it first,
    ''' usually sqlReg followed by its own FROM and WHERE. The parameter of ExecuteSQLCmd and the
    ''' local in TienePermisoPlanillas share this name and hide the field inside those methods.
    ''' </summary>
    Public sql As String = Nothing

    ''' <summary>
    ''' Holds only the SELECT list, with no FROM, so the caller appends the table and filter. This
    ''' lets the same sums come from current or historical tables. Every alias here is a column name
    ''' that GetTotalesFlat reads. Any other query placed in sql must supply the same aliases,
    ''' because reading a missing column throws inside GetTotalesFlat's Try and ends with Answer =
    ''' 255.
    ''' </summary>
    Public sqlReg As String = "SELECT SUM(TotPagos) As TPagos, SUM(TotPropi) AS TPropinas, " &
                    "SUM(TotSujSS) AS TsSS, SUM(TotSujSA) AS TsSA, " &
                    "SUM(TotMedSS) AS TDmr, SUM(TotMedSA) AS TDma, " &
                    "SUM(TotSujDS) AS TDeS, SUM(TotSujIC) AS TsICP, " &
                    "SUM(TSegSocR) AS TSSocR, SUM(TSegSocA) AS TSSocA, " &
                    "SUM(TMedicRR) AS TMedicaR, SUM(TMedicRA) AS TMedicaA, " &
                    "SUM(TIncTaxT) AS TIncTax, SUM(TIncapRT) AS TIncapR, SUM(TSchofRT) AS TSchofR, " &
                    "SUM(TAdic1T) AS TAdic1, SUM(TAdic2T) AS TAdic2, " &
                    "SUM(TAdic3T) AS TAdic3, SUM(TAdic4T) AS TAdic4, " &
                    "SUM(TAdic5T) AS TAdic5, SUM(TDedFij1T) AS TDedFi1, " &
                    "SUM(TDedFij2T) AS TDedFi2, SUM(TDedFij3T) AS TDedFi3, " &
                    "SUM(TFonReT) AS TFonReT, SUM(TDPlaC1T) AS TDPlaC1, " &
                    "SUM(TDPlaC2T) AS TDPlaC2, SUM(TDPlaNoT) AS TPlNoCT, " &
                    "SUM(TAhoDup) AS TAhoDupT, SUM(TCubSal) AS TCubSalT, SUM(TDonati) AS TDonatiT, " &
                    "SUM(TNetoNomT) AS TNetoNom, " &
                    "SUM(TPagNTr1T) AS TPagNoT1, SUM(TPagNTr2T) AS TPagNoT2, " &
                    "SUM(TotSujMr2) AS TotSuMR2, SUM(TotSujMa2) AS TotSuMA2, " &
                    "SUM(TMedReR) AS TMedReR, SUM(TMedReA) AS TMedReA, " &
                    "SUM(TNetoTot) AS TNeto "

    ''' <summary>
    ''' Builds the connection string for the active company by putting UCom in as the database name.
    ''' A blank UCom falls back to mysql, which the base string already names, so Replace then
    ''' leaves it unchanged. For example, UCom = "pr01" turns "Database=mysql" into "Database=pr01".
    ''' </summary>
    Public Function GetMariaDBConnString() As String
        Dim Db As String = If(String.IsNullOrWhiteSpace(UCom), "mysql", UCom)
        ' Replace only works because GetMariaConStringSecurity always emits the exact token
        ' "Database=mysql". Changing that entry would make every company connection silently stay
        ' on the default database.
        Return GetMariaConStringSecurity().Replace("Database=mysql", "Database=" & Db)
    End Function

    ''' <summary>
    ''' Joins the fixed key=value pairs with semicolons into one connection string that names the
    ''' mysql database. The permission and login queries use it as is, since they fully qualify
    ''' their nm_admin tables, while company work goes through GetMariaDBConnString. Pooling with a
    ''' cap of 50 means every Open/Close or Using block below borrows a pooled physical connection
    ''' and hands it back.
    ''' </summary>
    Public Function GetMariaConStringSecurity() As String
        ' Server, port, user, password and TLS mode come from My.Settings (a local server by default).
        Dim sslMode As String = "SslMode=" & My.Settings.DbSslMode

        Dim connPlain() As String = {
                            "Server=" & My.Settings.DbServer,
                            "Port=" & My.Settings.DbPort,
                            "Database=mysql",
                            "User ID=" & My.Settings.DbUser,
                            "Password=" & My.Settings.DbPassword,
                            sslMode,
                            "Character Set=utf8mb4",
                            "GuidFormat=None",
                            "Pooling=true",
                            "MaximumPoolSize=50",
                            "ConnectionTimeout=20",
                            "DefaultCommandTimeout=60",
                            "ConnectionReset=false",
                            "AllowUserVariables=true"
}
        ' The array order does not matter to the driver. The Replace calls elsewhere only need the
        ' database entry to stay spelled exactly as it is.
        Return String.Join(";", connPlain)
    End Function

    ' *** Verificación de conexion
    Public Sub OpenDatabase()
        ' Opens a throwaway connection only to learn whether the company database in UCom can be
        ' reached, and records the result in CompOn.
        Dim config As String
        Dim semConConn As MySqlConnection
        Try
            ' Unlike GetMariaDBConnString, this inserts UCom with no fallback to mysql, so the
            ' probe always targets the active company name.
            config = GetMariaConStringSecurity().Replace("Database=mysql", "Database=" & UCom)
            semConConn = New MySqlConnection(config)
            semConConn.Open()
            ' CompOn becomes True only after Open succeeds. The connection is then closed at once,
            ' because nothing else uses it.
            CompOn = True
            semConConn.Close()
            semConConn.Dispose()
        Catch ex As Exception
            ' Any failure, whether the server is unreachable, the certificate is rejected or the
            ' database is missing, leaves CompOn False.
            CompOn = False 'Compania existe pero no esta conectada
        End Try
    End Sub

    ' *** Desconexion de la compania
    Public Sub CloseDatabase()
        ' The state is cleared before SetLastFile runs, so SetLastFile sees CompOn False and UCom
        ' empty.
        CompOn = False
        CompanyInUse = ""
        UCom = ""
        SetLastFile()            'Grabar ultima compañia a 1 registro sysdata
    End Sub

    ' *** Leemos los datos de la empresa -------- usado por Generic ***
    Public Sub ReadDatosSys()
        ' Answer stays 0 unless the field reading below throws, in which case it becomes 255.
        Answer = 0
        ' Goes through GetMariaDBConnString, so with a blank UCom this reads SysData from the
        ' default mysql database.
        Dim cn As New MySqlConnection(GetMariaDBConnString())
        Dim cmd As MySqlCommand = cn.CreateCommand()
        cmd.CommandText = "SELECT * FROM SysData"
        ' Open and ExecuteReader sit outside the Try. A connection or query failure therefore
        ' reaches the caller as an exception instead of setting Answer.
        cn.Open()
        rd = AbrirLector(cmd)
        Try
            ' Only the first row is read. An empty SysData table leaves SysDatos untouched and
            ' Answer at 0.
            If rd.Read Then
                ' In this first group a NULL column is skipped, not cleared, so the SysDatos field
                ' keeps whatever value it already held, possibly one from a company opened
                ' earlier.
                If Not IsDBNull(rd.Item("SysNomP")) Then  'Nombre del patrono
                    SysDatos.sNombrePat = Trim(CStr(rd.Item("SysNomP")))
                End If
                If Not IsDBNull(rd.Item("SysDir1")) Then  'Direccion 1
                    SysDatos.sDir1P = Trim(CStr(rd.Item("SysDir1")))
                End If
                If Not IsDBNull(rd.Item("SysDir2")) Then  'Direccion 2 
                    SysDatos.sDir2P = Trim(CStr(rd.Item("SysDir2")))
                End If
                If Not IsDBNull(rd.Item("SysCiud")) Then  'Ciudad
                    ' City and zip are stored without Trim, unlike the neighbouring fields.
                    SysDatos.sCiudadP = CStr(rd.Item("SysCiud"))
                End If
                If Not IsDBNull(rd.Item("SysPais")) Then  'Pais
                    SysDatos.sPaisP = Trim(CStr(rd.Item("SysPais")))
                End If
                If Not IsDBNull(rd.Item("SysZip")) Then  'Zip
                    SysDatos.sZipP = CStr(rd.Item("SysZip"))
                End If
                If Not IsDBNull(rd.Item("SysDiF1")) Then  'Direccion 1
                    SysDatos.sDir1F = Trim(CStr(rd.Item("SysDiF1")))
                End If
                If Not IsDBNull(rd.Item("SysDiF2")) Then  'Direccion 2
                    SysDatos.sDir2F = Trim(CStr(rd.Item("SysDiF2")))
                End If
                If Not IsDBNull(rd.Item("SysCiuF")) Then  'Ciudad
                    SysDatos.sCiudadF = Trim(CStr(rd.Item("SysCiuF")))
                End If
                If Not IsDBNull(rd.Item("SysPaiF")) Then  'Pais
                    SysDatos.sPaisF = Trim(CStr(rd.Item("SysPaiF")))
                End If
                If Not IsDBNull(rd.Item("SysZipF")) Then  'Zip
                    SysDatos.sZipF = CStr(rd.Item("SysZipF"))
                End If
                If Not IsDBNull(rd.Item("SysNPaF")) Then  'Numero Patrono para SS
                    SysDatos.sNumPatSS = Trim(CStr(rd.Item("SysNPaF")))
                End If
                If Not IsDBNull(rd.Item("SysNPaE")) Then  'Numero Patrono para Desempleo
                    SysDatos.sNumPatDes = Trim(CStr(rd.Item("SysNPaE")))
                End If
                If Not IsDBNull(rd.Item("SysNSch")) Then  'Numero Patrono para Seguro de Chofer
                    SysDatos.sNumPatSch = Trim(CStr(rd.Item("SysNSch")))
                End If
                If Not IsDBNull(rd.Item("SysEmail")) Then  'Email de la empresa
                    SysDatos.sEmail = Trim(CStr(rd.Item("SysEmail")))
                End If
                If Not IsDBNull(rd.Item("SysTelVoz")) Then  'Telefono de voz
                    SysDatos.sTelVoz = Trim(CStr(rd.Item("SysTelVoz")))
                End If
                If Not IsDBNull(rd.Item("SysTelVExt")) Then  'Extension
                    SysDatos.sTelExt = Trim(CStr(rd.Item("SysTelVExt")))
                End If
                If Not IsDBNull(rd.Item("SysTelFax")) Then  'Fax
                    SysDatos.sTelFax = Trim(CStr(rd.Item("SysTelFax")))
                End If
                If Not IsDBNull(rd.Item("SysTipoEnt")) Then  'Tipo de entidad
                    ' CInt throws on a non-numeric value, which lands in the Catch and sets Answer
                    ' to 255 after the fields before it have already been filled.
                    SysDatos.sTipoEnt = CInt(rd.Item("SysTipoEnt"))
                End If
                If Not IsDBNull(rd.Item("SysVac1")) Then  'Vacaciones
                    SysDatos.sVac1Def = Trim(CStr(rd.Item("SysVac1")))
                End If
                If Not IsDBNull(rd.Item("SysVac2")) Then  'Vacaciones
                    SysDatos.sVac2Def = Trim(CStr(rd.Item("SysVac2")))
                End If
                If Not IsDBNull(rd.Item("SysEnf1")) Then  'Enfermedad 1
                    SysDatos.sEnf1Def = Trim(CStr(rd.Item("SysEnf1")))
                End If
                If Not IsDBNull(rd.Item("SysEnf2")) Then  'Enfermedad 2
                    SysDatos.sEnf2Def = Trim(CStr(rd.Item("SysEnf2")))
                End If
                If Not IsDBNull(rd.Item("PerContacto")) Then   'Persona Contacto
                    SysDatos.sPerCont = Trim(CStr(rd.Item("PerContacto")))
                End If
                If Not IsDBNull(rd.Item("PerPosicion")) Then   'Posicion
                    SysDatos.sPerPosi = Trim(CStr(rd.Item("PerPosicion")))
                End If
                If Not IsDBNull(rd.Item("PerContTel")) Then   'Telefono de la persona de contacto 
                    SysDatos.sTelPCont = Trim(CStr(rd.Item("PerContTel")))
                End If
                SysDatos.sPerPin = ""
                If Not IsDBNull(rd.Item("PerPin")) Then   'Pin
                    SysDatos.sPerPin = Trim(CStr(rd.Item("PerPin")))
                End If

                If Not IsDBNull(rd.Item("DuenoNombre")) Then   'Nombre del Dueno de la compania
                    SysDatos.sDuenoNom = Trim(CStr(rd.Item("DuenoNombre")))
                End If
                If Not IsDBNull(rd.Item("DuenoTitulo")) Then   'Titulo
                    SysDatos.sDuenoTit = Trim(CStr(rd.Item("DuenoTitulo")))
                End If
                If Not IsDBNull(rd.Item("DuenoTel")) Then   'Telefono del Duneno de la compania
                    SysDatos.sDuenoTel = Trim(CStr(rd.Item("DuenoTel")))
                End If

                'Codigos especiales para Quioscos
                'Senal de Codigos Especiales CNA
                SysDatos.sCna = ""
                ' From here on each field is first set to an empty value and then overwritten only
                ' when the column is not NULL, so a NULL column leaves no earlier company's value
                ' behind.
                If Not IsDBNull(rd.Item("SenaC")) Then
                    SysDatos.sCna = Trim(CStr(rd.Item("SenaC")))
                End If
                'Comienzo de Operaciones
                SysDatos.sComOper = ""
                If Not IsDBNull(rd.Item("ComOper")) Then
                    SysDatos.sComOper = Trim(CStr(rd.Item("ComOper")))
                End If
                'Final de Operaciones
                SysDatos.sFinOper = ""
                If Not IsDBNull(rd.Item("FinOper")) Then
                    SysDatos.sFinOper = Trim(CStr(rd.Item("FinOper")))
                End If
                'Codigo Industrial
                SysDatos.sCodInd = ""
                If Not IsDBNull(rd.Item("CodigoInd")) Then
                    SysDatos.sCodInd = Trim(CStr(rd.Item("CodigoInd")))
                End If
                'Codigo de Clasificacion
                SysDatos.sCodCla = ""
                If Not IsDBNull(rd.Item("CodigoCla")) Then
                    SysDatos.sCodCla = Trim(CStr(rd.Item("CodigoCla")))
                End If
                'Deducciones Por HE
                SysDatos.sDesPor = ""
                If Not IsDBNull(rd.Item("DsDese")) Then
                    SysDatos.sDesPor = Trim(CStr(rd.Item("DsDese")))
                End If
                'Deducciones Por HE
                SysDatos.sDesApo = ""
                If Not IsDBNull(rd.Item("DsApor")) Then
                    SysDatos.sDesApo = Trim(CStr(rd.Item("DsApor")))
                End If
                'Tipo de Incidencias
                SysDatos.sIncPor = ""
                If Not IsDBNull(rd.Item("ItTipIn")) Then
                    SysDatos.sIncPor = Trim(CStr(rd.Item("ItTipIn")))
                End If
                'Tipo de descuento del plan medico
                SysDatos.sDesPlNM = 0
                If Not IsDBNull(rd.Item("DesPlanMN")) Then
                    ' CByte accepts only 0 to 255. A stored value such as 300 throws an overflow
                    ' that the Catch turns into Answer = 255.
                    SysDatos.sDesPlNM = CByte(rd.Item("DesPlanMN"))
                End If
                'Nombre del descuento del plan medico
                SysDatos.sDesPoNM = ""
                If Not IsDBNull(rd.Item("DesNoPoMN")) Then
                    SysDatos.sDesPoNM = Trim(CStr(rd.Item("DesNoPoMN")))
                End If

            End If 'Not EOF
        Catch exrd As Exception
            ' The method name is appended to the error text so the message shows which read
            ' failed.
            RenvoDor.Show(exrd.Message & vbCrLf & "ReadSysDatos", MsgBoxStyle.OkOnly, "Atención")
            Answer = 255
        End Try
        ' These closes sit after the Try, so they run both after a successful read and after a
        ' caught error.
        rd.Close()
        cn.Close()
        cn.Dispose()
    End Sub

    ''' <summary>
    ''' Runs cmd's reader on its open connection. When the query fails, the connection is closed
    ''' before the error goes on to the caller.
    ''' </summary>
    Public Function AbrirLector(ByVal cmd As MySqlCommand) As MySqlDataReader
        Try
            Return cmd.ExecuteReader()
        Catch
            cmd.Connection.Close()
            Throw
        End Try
    End Function

    ' *** Ejecutamos comandos sql desde esta seccion
    Public Sub ExecuteSQLCmd(ByVal sql As String)
        ' Using disposes the command and connection even when execution fails. Every exception is
        ' swallowed and shows up only as Answer = 137. Success never resets Answer, so a caller
        ' must clear it before the call to tell the two outcomes apart.
        Try
            Using cn As New MySqlConnection(GetMariaDBConnString())
                ' The text runs exactly as given, with no parameters, so any values must already
                ' be built into the string by the caller.
                Using cmd As New MySqlCommand(sql, cn)
                    cn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch
            Answer = 137
        End Try
    End Sub

    ' *** Verificamos si hay nominas traladadas a la historia ***
    Public Function CheckSiHayNominas()
        ' The method never declares a return type and returns a Boolean through the function name.
        ' Every path below, including failures, gives either True or False.
        Dim cnNom As MySqlConnection = Nothing
        Try
            cnNom = New MySqlConnection(GetMariaDBConnString())
            Dim cmNom As MySqlCommand = cnNom.CreateCommand()
            ' EXISTS returns 1 or 0 without counting rows, so the check stays cheap on a large
            ' Nominas table.
            cmNom.CommandText = "SELECT EXISTS(SELECT 1 FROM Nominas) AS Cnt"
            cnNom.Open()
            Dim rd As MySqlDataReader = cmNom.ExecuteReader()
            If rd.Read() Then
                b = rd.Item("Cnt")
            End If
            rd.Close()
            cnNom.Close()
            cnNom.Dispose()
            ' With EXISTS the value is 1 when at least one payroll row exists and 0 when there is
            ' none, so b > 0 means "some payroll present".
            If b > 0 Then
                CheckSiHayNominas = True
            Else
                CheckSiHayNominas = False
            End If
            Exit Function
        Catch
            ' A connection error, a missing table or any other exception reports "no payrolls"
            ' instead of raising.
            If cnNom IsNot Nothing Then cnNom.Dispose()
            CheckSiHayNominas = False
            Exit Function
        End Try
    End Function

    ' Leemos los Totales -- usamos el Sql variable ya que los Totales se sacan de diferentes tablas
    'cuando la nomina es historica.
    Public Sub GetTotalesFlat()
        ' Answer ends at 0 on success and at 255 on a read error or when the total paid comes out
        ' zero.
        Answer = 0
        Dim cn As New MySqlConnection(GetMariaDBConnString())
        Dim cmd As MySqlCommand = cn.CreateCommand()

        ' The whole query comes from the module field sql. For the aliases read below to exist, it
        ' should start with sqlReg.
        cmd.CommandText = sql
        cn.Open()
        ' Open and ExecuteReader are outside the Try, so connection or SQL errors propagate to the
        ' caller.
        Dim rd As MySqlDataReader = AbrirLector(cmd)
        Try
            ' An aggregate with no GROUP BY always returns one row. When no rows match, every SUM
            ' is NULL, so each target keeps its previous value. Calling ClearRegVar beforehand
            ' makes an empty period read as zeros.
            If rd.Read Then
                If Not IsDBNull(rd.Item("TPagos")) Then 'Total de Devengo 
                    ' TPagos and TPropinas take the raw value without CDec, so the variables' own
                    ' types decide the conversion.
                    TPagos = rd.Item("TPagos")
                End If
                If Not IsDBNull(rd.Item("TPropinas")) Then 'Total de Propinas 
                    TPropinas = rd.Item("TPropinas")
                End If
                If Not IsDBNull(rd.Item("TsSS")) Then 'Total sufeto Tope
                    TsSS = CDec(rd.Item("TsSS"))
                End If
                If Not IsDBNull(rd.Item("TsSA")) Then 'Total Sujeto Ajovar
                    TsSA = CDec(rd.Item("TsSA"))
                End If
                If Not IsDBNull(rd.Item("TDmr")) Then 'Total Deduccion Medica Regular
                    ' TDmr must be assigned here before the TotSuMr2 check below, which compares
                    ' against it.
                    TDmr = CDec(rd.Item("TDmr"))
                End If
                If Not IsDBNull(rd.Item("TDma")) Then 'Total Deduccion Medica Adicional
                    TDma = CDec(rd.Item("TDma"))
                End If
                If Not IsDBNull(rd.Item("TDeS")) Then 'Total Deduccion Empleado
                    TDes = CDec(rd.Item("TDeS"))
                End If
                If Not IsDBNull(rd.Item("TsICP")) Then 'TotSujICP 
                    TsIcp = CDec(rd.Item("TsICP"))
                End If
                If Not IsDBNull(rd.Item("TSSocR")) Then 'Total Seguro Social Regular
                    TSegSocR = CDec(rd.Item("TSSocR"))
                End If
                If Not IsDBNull(rd.Item("TSSocA")) Then 'Total Seguro Social Adicional
                    TSegSocA = CDec(rd.Item("TSSocA"))
                End If
                If Not IsDBNull(rd.Item("TMedicaR")) Then 'Total Medicare Regular
                    TMedicaR = CDec(rd.Item("TMedicaR"))
                End If
                If Not IsDBNull(rd.Item("TMedicaA")) Then 'Total Medicare Adicional
                    TMedicaA = CDec(rd.Item("TMedicaA"))
                End If
                'Totales de Medicare al Empleado
                If Not IsDBNull(rd.Item("TMedReR")) Then 'Total Medicare Regular
                    TMedReR = CDec(rd.Item("TMedReR"))
                End If
                If Not IsDBNull(rd.Item("TMedReA")) Then 'Total Medicare Adicional
                    TMedReA = CDec(rd.Item("TMedReA"))
                End If
                If Not IsDBNull(rd.Item("TIncTax")) Then 'Total Incentivos Taxables
                    TIncTax = CDec(rd.Item("TIncTax"))
                End If
                If Not IsDBNull(rd.Item("TIncapR")) Then 'Total de Incapadidad
                    TIncapR = CDec(rd.Item("TIncapR"))
                End If
                If Not IsDBNull(rd.Item("TSChofR")) Then 'Total del Seguro de Chofer 
                    TSChofR = CDec(rd.Item("TSChofR"))
                End If

                If Not IsDBNull(rd.Item("TAdic1")) Then    'Adicionales Fijos
                    TAdici1 = CDec(rd.Item("TAdic1"))
                End If
                If Not IsDBNull(rd.Item("TAdic2")) Then
                    TAdici2 = CDec(rd.Item("TAdic2"))
                End If
                If Not IsDBNull(rd.Item("TAdic3")) Then
                    TAdici3 = CDec(rd.Item("TAdic3"))
                End If
                If Not IsDBNull(rd.Item("TAdic4")) Then
                    TAdici4 = CDec(rd.Item("TAdic4"))
                End If
                If Not IsDBNull(rd.Item("TAdic5")) Then
                    TAdici5 = CDec(rd.Item("TAdic5"))
                End If

                If Not IsDBNull(rd.Item("TDedFi1")) Then    'Deducciones Fijas 
                    TDedFi1 = CDec(rd.Item("TDedFi1"))
                End If
                If Not IsDBNull(rd.Item("TDedFi2")) Then
                    TDedFi2 = CDec(rd.Item("TDedFi2"))
                End If
                If Not IsDBNull(rd.Item("TDedFi3")) Then
                    TDedFi3 = CDec(rd.Item("TDedFi3"))
                End If
                If Not IsDBNull(rd.Item("TFonReT")) Then    'Fondo de Retiro
                    TFonReT = CDec(rd.Item("TFonReT"))
                End If

                If Not IsDBNull(rd.Item("TDPlaC1")) Then  'Deduccion de los Planes Medicos
                    TDPlaC1 = CDec(rd.Item("TDPlaC1"))
                End If
                If Not IsDBNull(rd.Item("TDPlaC2")) Then  'Deduccion de los Planes Medicos
                    TDPlaC2 = CDec(rd.Item("TDPlaC2"))
                End If

                If Not IsDBNull(rd.Item("TPlNoCT")) Then 'Total de Plan Medico No Cargado
                    TPlNoCT = CDec(rd.Item("TPlNoCT"))
                End If
                If Not IsDBNull(rd.Item("TAhoDupT")) Then 'Total de Ahorro Dupont
                    TAhoDupT = CDec(rd.Item("TAhoDupT"))
                End If
                If Not IsDBNull(rd.Item("TCubSalT")) Then 'Total de Cuotas Sindicales
                    TCubSalT = CDec(rd.Item("TCubSalT"))
                End If
                If Not IsDBNull(rd.Item("TDonatiT")) Then 'Total de Donatitvo
                    TDonatiT = CDec(rd.Item("TDonatiT"))
                End If
                If Not IsDBNull(rd.Item("TNetoNom")) Then 'Total Neto de la Nomina
                    TNetoNom = CDec(rd.Item("TNetoNom"))
                End If

                'Pagos No-Recurrentes
                If Not IsDBNull(rd.Item("TPagNoT1")) Then 'Pagos No-Rec al Neto de la Nomina
                    TPagNoT1 = CDec(rd.Item("TPagNoT1"))
                End If
                If Not IsDBNull(rd.Item("TPagNoT2")) Then 'Pagos No-Rec Fuera del Neto de la Nomina
                    TPagNoT2 = CDec(rd.Item("TPagNoT2"))
                End If
                ' Reads the Medicare amount above the threshold only when the regular Medicare
                ' base is at least 200000. TotSujMr2 is stored first and then forced to zero. For
                ' example, TDmr = 150000 gives TotSujMr2 = 0, while TDmr = 250000 keeps the summed
                ' value. If TDmr was NULL in this row, the comparison uses whatever TDmr held
                ' before.
                If Not IsDBNull(rd.Item("TotSuMr2")) Then 'Total Sujeto a Medicare de Reemp al Neto
                    TotSujMr2 = CDec(rd.Item("TotSuMr2"))
                    If CSng(TDmr) < 200000 Then ' Si no ha cobrado mas de 200K zero
                        TotSujMr2 = 0
                    End If
                End If
                ' Same rule for the additional base, gated on TDma read above. For example, TDma =
                ' 199999.99 zeroes TotSujMa2, while 200000 exactly keeps it.
                If Not IsDBNull(rd.Item("TotSuMa2")) Then 'Total Sujeto a Medicare de Reemp al Neto
                    TotSujMa2 = CDec(rd.Item("TotSuMa2"))
                    If CSng(TDma) < 200000 Then ' Si no ha cobrado mas de 200K zero
                        TotSujMa2 = 0
                    End If
                End If

                If Not IsDBNull(rd.Item("TNeto")) Then 'Total Neto
                    TNeto = CDec(rd.Item("TNeto"))
                End If

            End If 'Not EOF
            ' Reached only after a successful read. The Catch leaves the method through Exit Sub,
            ' which skips the TPagos check below.
            rd.Close()
            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Answer = 255
            rd.Close()
            cn.Close()
            cn.Dispose()
            Exit Sub
        End Try
        ' A zero total paid is reported the same way as a failure. For example, a period with no
        ' matching rows and TPagos cleared beforehand ends with Answer = 255 even though no error
        ' occurred.
        If TPagos = 0 Then
            Answer = 255
        End If
    End Sub

    ''' <summary>
    ''' Checks a permission for the current user on the active company. Only "Trimestrales" and "W2"
    ''' are recognised, and any other name is refused.
    ''' </summary>
    Public Function TienePermisoPlanillas(Optional permiso As String = "Trimestrales") As Boolean

        ' Comparison is case-sensitive, so "w2" is rejected here even though the SQL comparison
        ' might accept it.
        If permiso <> "Trimestrales" AndAlso permiso <> "W2" Then
            Return False
        End If

        ' Si no hay tenant ni usuario activo, no permitir
        If String.IsNullOrWhiteSpace(LoginScreen.TenantActual) OrElse String.IsNullOrWhiteSpace(LoginScreen.UsuarioActual) Then
            Return False
        End If

        ' UCom = compañía activa
        If String.IsNullOrWhiteSpace(UCom) Then Return False

        ' Connects to the default database, since every table is qualified with nm_admin. Open or
        ' query failures are not caught and reach the caller.
        Using c As New MySqlConnector.MySqlConnection(GetMariaConStringSecurity())
            c.Open()
            Dim sql As String

            ' Admin siempre tiene acceso.
            ' Usuario normal necesita permiso en el usuario y en la asignación activa de compañía.
            sql = "SELECT COUNT(*) " &
                  "FROM nm_admin.nm_users u " &
                  "JOIN nm_admin.nm_tenants t ON t.tenant_key=u.tenant_key AND t.active=1 " &
                  "JOIN nm_admin.nm_companies c ON c.tenant_key=u.tenant_key AND c.db_name=@d AND c.active=1 " &
                  "LEFT JOIN nm_admin.nm_user_companies uc ON uc.user_id=u.id AND uc.company_id=c.id AND uc.tenant_key=u.tenant_key " &
                  "WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 " &
                  "AND (u.role='admin' OR (uc.active=1 AND ((@p='Trimestrales' AND uc.perm_trimestrales=1) OR (@p='W2' AND u.perm_w2=1))))"

            ' The query requires an active user in an active tenant, plus an active company whose
            ' db_name equals UCom. An admin then passes. Anyone else needs an active user-company
            ' link, and for W2 the flag checked is on the user row, not the link. For example, a
            ' non-admin with perm_w2 = 1 but no active link to this company still gets 0.
            Using cm As New MySqlConnector.MySqlCommand(sql, c)
                cm.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cm.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                cm.Parameters.AddWithValue("@d", UCom)
                cm.Parameters.AddWithValue("@p", permiso)
                ' COUNT(*) arrives as a 64-bit number. Convert turns it into an Int32, and any
                ' count above zero grants access.
                Return Convert.ToInt32(cm.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ' Backup/Restore is tenant-level, not company-specific. Admins always pass; plain users
    ' need u.perm_backup_restore = 1.
    Public Function TienePermisoBackupRestore() As Boolean
        ' Blank tenant or user ends the check before any connection is opened.
        If String.IsNullOrWhiteSpace(LoginScreen.TenantActual) OrElse String.IsNullOrWhiteSpace(LoginScreen.UsuarioActual) Then
            Return False
        End If
        ' Only tenant activity, user activity and the role or flag are checked; the active company
        ' plays no part.
        Using c As New MySqlConnector.MySqlConnection(GetMariaConStringSecurity())
            c.Open()
            Dim sql As String = "SELECT COUNT(*) " &
                                "FROM nm_admin.nm_users u " &
                                "JOIN nm_admin.nm_tenants t ON t.tenant_key=u.tenant_key AND t.active=1 " &
                                "WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 " &
                                "AND (u.role='admin' OR u.perm_backup_restore=1)"
            Using cm As New MySqlConnector.MySqlCommand(sql, c)
                cm.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cm.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                Return Convert.ToInt32(cm.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ' Companias is tenant-level. Admins always pass; plain users need u.perm_companias = 1.
    Public Function TienePermisoCompanias() As Boolean
        ' There is no blank-value short-circuit here, so the query always runs, and unlike the
        ' other two checks it does not join the tenants table.
        Using c As New MySqlConnector.MySqlConnection(GetMariaConStringSecurity())
            c.Open()
            Dim sql As String = "SELECT COUNT(*) FROM nm_admin.nm_users WHERE tenant_key=@t AND username=@u AND active=1 AND (role='admin' OR perm_companias=1)"
            Using cm As New MySqlConnector.MySqlCommand(sql, c)
                cm.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cm.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                ' The value is true when a matching active user row is either an admin or has
                ' perm_companias = 1.
                Return Convert.ToInt32(cm.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ' Compañía inicial al entrar desde el login.
    'Soporte: en ciertas licencias el usuario de soporte entra a la compañía de diagnóstico.
    'Los demás: la última compañía usada por el usuario si sigue accesible; si no, la primera activa accesible.
    Public Function ObtenerCompaniaInicial(ByRef esAdministrador As Boolean) As String
        ' The ByRef flag is cleared first, so every early return below reports a
        ' non-administrator.
        esAdministrador = False

        If String.IsNullOrWhiteSpace(LoginScreen.TenantActual) Then
            Return ""
        End If
        If String.IsNullOrWhiteSpace(LoginScreen.UsuarioActual) Then
            Return ""
        End If

        Using c As New MySqlConnector.MySqlConnection(GetMariaConStringSecurity())
            c.Open()

            ' The diagnostic route applies only to this one user name, compared
            ' case-insensitively, on the listed tenant keys, which must match exactly.
            Dim usarDiagnosticoSoporte As Boolean =
                String.Equals(LoginScreen.UsuarioActual, "SoporteTec", StringComparison.OrdinalIgnoreCase) AndAlso
                {"nm_license_166", "nm_license_168", "nm_license_169"}.Contains(LoginScreen.TenantActual)

            ' The user's last company must be registered as a diagnostic database for the support
            ' user and must exist as a schema, and the user must be an active admin. Each
            ' comparison converts both sides to one collation so that joins across tables and
            ' information_schema with different collations can run.
            If usarDiagnosticoSoporte Then
                Dim sqlDiag As String =
                    "SELECT d.diagnostic_db " &
                    "FROM nm_admin.nm_last_company lc " &
                    "JOIN nm_admin.nm_support_diagnostics d ON CONVERT(d.diagnostic_db USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(lc.db_name USING utf8mb4) COLLATE utf8mb4_unicode_ci " &
                    "JOIN information_schema.SCHEMATA s ON CONVERT(s.SCHEMA_NAME USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(d.diagnostic_db USING utf8mb4) COLLATE utf8mb4_unicode_ci " &
                    "JOIN nm_admin.nm_users u ON CONVERT(u.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(lc.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci AND CONVERT(u.username USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(lc.username USING utf8mb4) COLLATE utf8mb4_unicode_ci " &
                    "WHERE lc.tenant_key=@t AND lc.username=@u " &
                    "AND d.support_user='SoporteTec' AND u.active=1 AND LOWER(u.role)='admin' LIMIT 1"
                Using cmSd As New MySqlConnector.MySqlCommand(sqlDiag, c)
                    cmSd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                    cmSd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                    Dim res = cmSd.ExecuteScalar()
                    ' With no match, control falls through to the normal selection below instead
                    ' of returning.
                    If res IsNot Nothing AndAlso Not IsDBNull(res) Then
                        esAdministrador = True
                        Return res.ToString().Trim()
                    End If
                End Using
            End If

            ' Usa la última compañía del propio usuario si existe y es accesible; si no, la primera
            ' compañía activa accesible por nombre.
            Dim sql As String =
                "SELECT u.role,c.db_name " &
                "FROM nm_admin.nm_users u " &
                "JOIN nm_admin.nm_tenants t ON CONVERT(t.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(u.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci AND t.active=1 " &
                "LEFT JOIN nm_admin.nm_last_company lc ON CONVERT(lc.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(u.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci AND CONVERT(lc.username USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(u.username USING utf8mb4) COLLATE utf8mb4_unicode_ci " &
                "LEFT JOIN nm_admin.nm_companies c ON CONVERT(c.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(u.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci AND c.active=1 " &
                "AND (u.role='admin' OR EXISTS (" &
                "SELECT 1 FROM nm_admin.nm_user_companies uc " &
                "WHERE CONVERT(uc.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(u.tenant_key USING utf8mb4) COLLATE utf8mb4_unicode_ci " &
                "AND uc.user_id=u.id AND uc.company_id=c.id AND uc.active=1)) " &
                "AND EXISTS (SELECT 1 FROM information_schema.SCHEMATA s " &
                "WHERE CONVERT(s.SCHEMA_NAME USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(c.db_name USING utf8mb4) COLLATE utf8mb4_unicode_ci) " &
                "WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 " &
                "ORDER BY (CONVERT(c.db_name USING utf8mb4) COLLATE utf8mb4_unicode_ci=CONVERT(lc.db_name USING utf8mb4) COLLATE utf8mb4_unicode_ci) DESC,c.display_name LIMIT 1"

            ' Each active company of the tenant is joined when the user is admin or holds an
            ' active link, and only if its schema exists. The ORDER BY expression is 1 for the
            ' last-used company, 0 for the others and NULL when nothing was recorded, and DESC
            ' puts it first, then display_name. For example, with last company "B" and accessible
            ' "A" and "B", the result is "B". If "B" is no longer accessible, it is "A".
            Using cm As New MySqlConnector.MySqlCommand(sql, c)
                cm.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cm.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                Using r = cm.ExecuteReader()
                    ' No row means the user is missing or inactive, or the tenant is inactive, and
                    ' the caller gets an empty name with the flag False.
                    If Not r.Read Then Return ""
                    ' The flag comes from the role column. It is set even when the user has no
                    ' reachable company.
                    esAdministrador = String.Equals(r.GetString(0), "admin", StringComparison.OrdinalIgnoreCase)
                    ' When the user exists but no company qualifies, the LEFT JOIN still yields
                    ' one row with a NULL db_name, so this returns an empty string.
                    Return If(r.IsDBNull(1), "", r.GetString(1).Trim())
                End Using
            End Using
        End Using
    End Function

    'Asigna el numero de la ultima compañia
    Public Sub TotEmpActiveID()
        ' Formats valx as "A" followed by six zero-padded digits. Str puts a leading space before
        ' a positive number, which Trim removes. For valx = 42 the steps are " 42", "42",
        ' "0000042", then Right 6 gives "000042", so the result is "A000042". Values with more
        ' than six digits keep only the last six.
        IDNumber = Trim(" " & Str(valx))
        IDNumber = "00000" & IDNumber
        IDNumber = "A" & Microsoft.VisualBasic.Right(IDNumber, 6)
    End Sub

    'Limpiamos las variables generadas para los reportes 941PR
    Public Sub ClearTotales941PR()
        ' Zeroes the per-company accumulators. TSegSocR, TsSS, TsSA, TDmr, TDma, TDss, TDsa,
        ' TMedReR and TMedReA, which GetTotalesFlat also fills, are left as they are.
        Temp = 0
        TDes = 0
        TPagos = 0
        TMedicaR = 0
        TMedicaA = 0
        TSegSocA = 0
        TIncTax = 0
        TIncapR = 0
        TIncapP = 0
        TSChofR = 0
        TSChofP = 0
        TDesFed = 0
        TAdici1 = 0
        TAdici2 = 0
        TAdici3 = 0
        TAdici4 = 0
        TAdici5 = 0
        TDedFi1 = 0
        TDedFi2 = 0
        TDedFi3 = 0
        TFonReT = 0
        TDPlaC1 = 0
        TDPlaC2 = 0
        TPlNoCT = 0
        TPagNoT1 = 0
        TPagNoT2 = 0
        TPagNoTri = 0
        TNetoNom = 0
        TNeto = 0
        TsIcp = 0
        TVac = 0
        TEnf = 0
        TPropinas = 0
        TPropinasNs = 0
        TSemanas = 0
        TComisiones = 0
        TPlanCua = 0
        TConcesiones = 0
        TFondoRetiro = 0
        TGastoRem = 0
        TUserDef = 0
        TAhoDupT = 0
        TCubSalT = 0
        TDonatiT = 0
        TSSMedAPagarR = 0
        TSSMedAPagarA = 0
        TConcesiones = 0
        TGastoRem = 0
        TComisiones = 0
        TotSujMr2 = 0
        TotSujMa2 = 0
    End Sub

    'Limpia los totales de pagos y deducciones de la Empresa
    Public Sub ClearTotales()
        ' Covers the same fields as ClearTotales941PR and additionally zeroes TDss, TDsa and
        ' TSegSocR.
        Temp = 0
        TDss = 0
        TDsa = 0
        TDes = 0
        TPagos = 0
        TMedicaR = 0
        TMedicaA = 0
        TSegSocR = 0
        TSegSocA = 0
        TIncTax = 0
        TIncapR = 0
        TIncapP = 0
        TSChofR = 0
        TSChofP = 0
        TDesFed = 0
        TAdici1 = 0
        TAdici2 = 0
        TAdici3 = 0
        TAdici4 = 0
        TAdici5 = 0
        TDedFi1 = 0
        TDedFi2 = 0
        TDedFi3 = 0
        TFonReT = 0
        TDPlaC1 = 0
        TDPlaC2 = 0
        TPlNoCT = 0
        TPagNoT1 = 0
        TPagNoT2 = 0
        TPagNoTri = 0
        TNetoNom = 0
        TNeto = 0
        TsIcp = 0
        TVac = 0
        TEnf = 0
        TPropinas = 0
        TPropinasNs = 0
        TSemanas = 0
        TComisiones = 0
        TPlanCua = 0
        TConcesiones = 0
        TFondoRetiro = 0
        TGastoRem = 0
        TUserDef = 0
        TAhoDupT = 0
        TCubSalT = 0
        TDonatiT = 0
        TSSMedAPagarR = 0
        TSSMedAPagarA = 0
        TConcesiones = 0
        TGastoRem = 0
        TComisiones = 0
        TotSujMr2 = 0
        TotSujMa2 = 0
    End Sub

    Public Sub ClearTTotales()
        ' Resets the TT-prefixed grand totals that mirror the fields ClearTotales handles. TTsSS,
        ' TTsSA, TTDmr and TTDma are cleared only by ClearTotVar.
        TTemp = 0
        TTDss = 0
        TTDsa = 0
        TTDes = 0
        TTPagos = 0
        TTMedicaR = 0
        TTMedicaA = 0
        TTSegSocR = 0
        TTSegSocA = 0
        TTIncTax = 0
        TTIncapR = 0
        TTIncapP = 0
        TTSChofR = 0
        TTSChofP = 0
        TTDesFed = 0
        TTAdici1 = 0
        TTAdici2 = 0
        TTAdici3 = 0
        TTAdici4 = 0
        TTAdici5 = 0
        TTDedFi1 = 0
        TTDedFi2 = 0
        TTDedFi3 = 0
        TTFonReT = 0
        TTDPlaC1 = 0
        TTDPlaC2 = 0
        TTPlNoCT = 0
        TTPagNoT1 = 0
        TTPagNoT2 = 0
        TTPagNoTri = 0
        TTNetoNom = 0
        TTNeto = 0
        TTsIcp = 0
        TTVac = 0
        TTEnf = 0
        TTPropinas = 0
        TTPropinasNs = 0
        TTSemanas = 0
        TTComisiones = 0
        TTPlanCua = 0
        TTConcesiones = 0
        TTFondoRetiro = 0
        TTGastoRem = 0
        TTUserDef = 0
        TTAhoDupT = 0
        TTCubSalT = 0
        TTDonatiT = 0
        TTSSMedAPagarR = 0
        TTSSMedAPagarA = 0
        TTConcesiones = 0
        TTGastoRem = 0
        TTComisiones = 0
    End Sub

    ' *** Limpia variables 
    Public Sub ClearValcal()
        ' VB identifiers ignore case, so valcal, valCal1 and valcal11 are ordinary names whose
        ' mixed casing has no effect.
        valcal = 0
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        valCal4 = 0
        valCal5 = 0
        valCal6 = 0
        valCal7 = 0
        valCal8 = 0
        valCal9 = 0
        valCal10 = 0
        valcal11 = 0
        valcal12 = 0
        valcal13 = 0
        valcal14 = 0
        valcal15 = 0
    End Sub

    Public Sub ClearValcalT()
        ' Only the six T-suffixed values are reset. ClearTotVar zeroes these same six as well.
        ValCalT1 = 0
        ValCalT2 = 0
        ValCalT3 = 0
        ValCalT4 = 0
        ValCalT5 = 0
        ValCalT6 = 0
    End Sub

    Public Sub ClearRegVar()
        ' Zeroing these before GetTotalesFlat lets a NULL sum show up as zero. TPropinas, TMedReR,
        ' TMedReA, TotSujMr2 and TotSujMa2 are not reset here, so they keep earlier values when
        ' their column is NULL.
        Temp = 0
        TPagos = 0
        TsSS = 0
        TsSA = 0
        TDmr = 0
        TDma = 0
        TDes = 0
        TsIcp = 0
        TSegSocR = 0
        TSegSocA = 0
        TMedicaR = 0
        TMedicaA = 0
        TIncTax = 0
        TIncapR = 0
        TSChofR = 0
        TAdici1 = 0
        TAdici2 = 0
        TAdici3 = 0
        TAdici4 = 0
        TAdici5 = 0
        TDedFi1 = 0
        TDedFi2 = 0
        TDedFi3 = 0
        TFonReT = 0
        TDPlaC1 = 0
        TDPlaC2 = 0
        TPlNoCT = 0
        TAhoDupT = 0
        TCubSalT = 0
        TDonatiT = 0
        TNetoNom = 0
        TGastoRem = 0
        TPagNoT1 = 0
        TPagNoT2 = 0
        TNeto = 0
        TSSMedAPagarR = 0
        TSSMedAPagarA = 0
        TIncapP = 0
        TSChofP = 0
        TDesFed = 0
    End Sub

    Public Sub ClearTotVar()
        ' Resets the TT grand totals, including TTsSS, TTsSA, TTDmr and TTDma that ClearTTotales
        ' skips, and also zeroes ValCalT1 to ValCalT6.
        TTemp = 0
        TTPagos = 0
        TTsSS = 0
        TTsSA = 0
        TTDmr = 0
        TTDma = 0
        TTDes = 0
        TTsIcp = 0
        TTSegSocR = 0
        TTSegSocA = 0
        TTMedicaR = 0
        TTMedicaA = 0
        TTIncTax = 0
        TTIncapR = 0
        TTSChofR = 0
        TTAdici1 = 0
        TTAdici2 = 0
        TTAdici3 = 0
        TTAdici4 = 0
        TTAdici5 = 0
        TTDedFi1 = 0
        TTDedFi2 = 0
        TTDedFi3 = 0
        TTFonReT = 0
        TTDPlaC1 = 0
        TTDPlaC2 = 0
        TTPlNoCT = 0
        TTAhoDupT = 0
        TTCubSalT = 0
        TTDonatiT = 0
        TTNetoNom = 0
        TTPagNoT1 = 0
        TTPagNoT2 = 0
        TTNeto = 0
        TTSSMedAPagarR = 0
        TTSSMedAPagarA = 0
        TTIncapP = 0
        TTSChofP = 0
        TTDesFed = 0
        TTGastoRem = 0
        TTPropinas = 0
        TTComisiones = 0
        TTConcesiones = 0
        TTFondoRetiro = 0
        TTAhoDupT = 0
        TTDonatiT = 0
        TTCubSalT = 0
        TTPlanCua = 0
        ValCalT1 = 0
        ValCalT2 = 0
        ValCalT3 = 0
        ValCalT4 = 0
        ValCalT5 = 0
        ValCalT6 = 0
    End Sub

    'Comando para fijar cambios en las tablas originales
    Public Sub FixOriginalTables()
    End Sub

End Module
