Imports MySqlConnector
Public Module DatabaseCu
	''' <summary>
	''' Module-level reader used only by ReadDatosSys; CheckSiHayNominas and GetTotalesFlat declare
	''' their own local rd, which hides this one inside those methods.
	''' </summary>
	Dim rd As MySqlDataReader
	''' <summary>
	''' Holds the full statement that GetTotalesFlat runs, so it must be assigned before that call.
	''' It is public and shared, so the last assignment wins.
	''' </summary>
	Public sql As String = Nothing
    ''' <summary>
    ''' Only a select list, with a trailing space and no FROM clause, so a table and any filter must
    ''' be appended before it can run. Every alias here is a column name that GetTotalesFlat looks
    ''' up, so renaming an alias means changing the matching rd(...) lookup too.
    ''' </summary>
    Public sqlReg As String = "SELECT SUM(TotPagos) As TPagos, SUM(TotPropi) AS TPropinas, SUM(TotSujSS) AS TsSS, SUM(TotSujSA) AS TsSA, " &
        "SUM(TotMedSS) AS TDmr, SUM(TotMedSA) AS TDma, SUM(TotSujDS) AS TDeS, SUM(TotSujIC) AS TsICP, SUM(TSegSocR) AS TSSocR, " &
        "SUM(TSegSocA) AS TSSocA, SUM(TMedicRR) AS TMedicaR, SUM(TMedicRA) AS TMedicaA, SUM(TIncTaxT) AS TIncTax, " &
        "SUM(TIncapRT) AS TIncapR, SUM(TSchofRT) AS TSchofR, SUM(TAdic1T) AS TAdic1, SUM(TAdic2T) AS TAdic2, " &
        "SUM(TAdic3T) AS TAdic3, SUM(TAdic4T) AS TAdic4, SUM(TAdic5T) AS TAdic5, SUM(TDedFij1T) AS TDedFi1, " &
        "SUM(TDedFij2T) AS TDedFi2, SUM(TDedFij3T) AS TDedFi3, SUM(TFonReT) AS TFonReT, SUM(TDPlaC1T) AS TDPlaC1, " &
        "SUM(TDPlaC2T) AS TDPlaC2, SUM(TDPlaNoT) AS TPlNoCT, SUM(TAhoDup) AS TAhoDupT, SUM(TCubSal) AS TCubSalT, " &
        "SUM(TDonati) AS TDonatiT, SUM(TNetoNomT) AS TNetoNom, SUM(TPagNTr1T) AS TPagNoT1, SUM(TPagNTr2T) AS TPagNoT2, " &
        "SUM(TotSujMr2) AS TotSuMR2, SUM(TotSujMa2) AS TotSuMA2, SUM(TMedReR) AS TMedReR, SUM(TMedReA) AS TMedReA, " &
        "SUM(TNetoTot) AS TNeto "

	''' <summary>
	''' Swaps the placeholder database in the base string for the company database held in
	''' UserCommand. A blank or whitespace UserCommand falls back to "mysql". For example,
	''' UserCommand "Emp01" turns "Database=mysql" into "Database=Emp01".
	''' </summary>
	Public Function GetMariaDBConnString() As String
		Dim Base = If(String.IsNullOrWhiteSpace(UserCommand), "mysql", UserCommand)
		' Replace matches the exact "Database=mysql" token written by GetMariaConStringSecurity,
		' so that token must not change there.
		Return GetMariaConStringSecurity().Replace("Database=mysql", "Database=" & Base)
	End Function
	''' <summary>
	''' Builds one semicolon-separated connection string with the database fixed at "mysql"; callers
	''' replace that part.
	''' </summary>
	Public Function GetMariaConStringSecurity() As String
		' Server, port, user, password and TLS mode come from My.Settings (a local server by default).
		Dim ssl = "SslMode=" & My.Settings.DbSslMode
		' Pooling is on, so the Close and Dispose calls in this module return connections to the
		' pool rather than ending them.
		Return String.Join(";", New String() {"Server=" & My.Settings.DbServer, "Port=" & My.Settings.DbPort, "Database=mysql", "User ID=" & My.Settings.DbUser, "Password=" & My.Settings.DbPassword,
												ssl,
												"Character Set=utf8mb4", "GuidFormat=None", "Pooling=true", "MaximumPoolSize=50",
												"ConnectionTimeout=20", "DefaultCommandTimeout=60", "ConnectionReset=false",
												"AllowUserVariables=true"
										 })
	End Function

	Public Sub OpenDatabase()
		Try
			' Unlike GetMariaDBConnString there is no fallback here, so a blank UserCommand gives
			' an empty database name.
			Dim Mariabase = GetMariaConStringSecurity.Replace("Database=mysql", "Database=" & UserCommand)
			' Opening and closing at once only probes whether the company database is reachable;
			' no connection is kept for later calls.
			Dim con As New MySqlConnection(Mariabase)
			con.Open()
			' CompOn becomes True only after Open succeeds. Any exception, including a failed
			' certificate check, leaves it False.
			CompOn = True
			con.Close()
			con.Dispose()
		Catch ex As Exception
			CompOn = False
		End Try
	End Sub

	''' <summary>
	''' Clears the shared company state. No connection is held, so there is nothing to close;
	''' afterwards GetMariaDBConnString falls back to the "mysql" database.
	''' </summary>
	Public Sub CloseDatabase()
		CompOn = False
		CompanyInUse = ""
		UserCommand = ""
		FileDefinition.SetLastFile()
	End Sub

    ''' <summary>
    ''' Copies the first row of SysData into FileDefinition.SysDatos. It resets answer to 0 and sets
    ''' it to 255 if reading a column fails. Open and ExecuteReader sit outside the Try, so their
    ''' errors reach the caller without a message box. If the table has no rows, nothing is changed.
    ''' </summary>
    Public Sub ReadDatosSys()
        answer = 0
        Dim conn As New MySqlConnection(GetMariaDBConnString())
        Dim cmd As MySqlCommand = conn.CreateCommand()
        cmd.CommandText = "SELECT * FROM SysData"
        conn.Open()
        Try
            rd = cmd.ExecuteReader()
        Catch
            conn.Dispose()
            Throw
        End Try
        Try
            If rd.Read() Then
                ' Trim on a column value relies on late binding to convert it to String. Fields
                ' skipped for NULL keep whatever value they held before, such as one from a
                ' company opened earlier.
                If Not IsDBNull(rd("SysNomP")) Then FileDefinition.SysDatos.sNombrePat = Trim(CType(rd("SysNomP"), String))
                If Not IsDBNull(rd("SysDir1")) Then FileDefinition.SysDatos.sDir1P = Trim(rd("SysDir1"))
                If Not IsDBNull(rd("SysDir2")) Then FileDefinition.SysDatos.sDir2P = Trim(rd("SysDir2"))
                ' The city and zip values are assigned without Trim, so any padding stored in the
                ' column is kept.
                If Not IsDBNull(rd("SysCiud")) Then FileDefinition.SysDatos.sCiudadP = rd("SysCiud")
                If Not IsDBNull(rd("SysPais")) Then FileDefinition.SysDatos.sPaisP = Trim(rd("SysPais"))
                If Not IsDBNull(rd("SysZip")) Then FileDefinition.SysDatos.sZipP = rd("SysZip")
                If Not IsDBNull(rd("SysDiF1")) Then FileDefinition.SysDatos.sDir1F = Trim(rd("SysDiF1"))
                If Not IsDBNull(rd("SysDiF2")) Then FileDefinition.SysDatos.sDir2F = Trim(rd("SysDiF2"))
                If Not IsDBNull(rd("SysCiuF")) Then FileDefinition.SysDatos.sCiudadF = Trim(rd("SysCiuF"))
                If Not IsDBNull(rd("SysPaiF")) Then FileDefinition.SysDatos.sPaisF = Trim(rd("SysPaiF"))
                If Not IsDBNull(rd("SysZipF")) Then FileDefinition.SysDatos.sZipF = rd("SysZipF")
                If Not IsDBNull(rd("SysNPaF")) Then FileDefinition.SysDatos.sNumPatSS = Trim(rd("SysNPaF"))
                If Not IsDBNull(rd("SysNPaE")) Then FileDefinition.SysDatos.sNumPatDes = Trim(rd("SysNPaE"))
                If Not IsDBNull(rd("SysNSch")) Then FileDefinition.SysDatos.sNumPatSch = Trim(rd("SysNSch"))
                If Not IsDBNull(rd("SysEmail")) Then FileDefinition.SysDatos.sEmail = Trim(rd("SysEmail"))
                If Not IsDBNull(rd("SysTelVoz")) Then FileDefinition.SysDatos.sTelVoz = Trim(rd("SysTelVoz"))
                If Not IsDBNull(rd("SysTelVExt")) Then FileDefinition.SysDatos.sTelExt = Trim(rd("SysTelVExt"))
                If Not IsDBNull(rd("SysTelFax")) Then FileDefinition.SysDatos.sTelFax = Trim(rd("SysTelFax"))
                ' CInt raises an error if the stored value can't be converted, which lands in the
                ' Catch and sets answer to 255.
                If Not IsDBNull(rd("SysTipoEnt")) Then FileDefinition.SysDatos.sTipoEnt = CInt(rd("SysTipoEnt"))
                If Not IsDBNull(rd("SysVac1")) Then FileDefinition.SysDatos.sVac1Def = Trim(rd("SysVac1"))
                If Not IsDBNull(rd("SysVac2")) Then FileDefinition.SysDatos.sVac2Def = Trim(rd("SysVac2"))
                If Not IsDBNull(rd("SysEnf1")) Then FileDefinition.SysDatos.sEnf1Def = Trim(rd("SysEnf1"))
                If Not IsDBNull(rd("SysEnf2")) Then FileDefinition.SysDatos.sEnf2Def = Trim(rd("SysEnf2"))
                If Not IsDBNull(rd("PerContacto")) Then FileDefinition.SysDatos.sPerCont = Trim(rd("PerContacto"))
                If Not IsDBNull(rd("PerPosicion")) Then FileDefinition.SysDatos.sPerPosi = Trim(rd("PerPosicion"))
                If Not IsDBNull(rd("PerContTel")) Then FileDefinition.SysDatos.sTelPCont = Trim(rd("PerContTel"))
                If Not IsDBNull(rd("PerPin")) Then FileDefinition.SysDatos.sPerPin = Trim(rd("PerPin"))
                If Not IsDBNull(rd("DuenoNombre")) Then FileDefinition.SysDatos.sDuenoNom = Trim(rd("DuenoNombre"))
                If Not IsDBNull(rd("DuenoTitulo")) Then FileDefinition.SysDatos.sDuenoTit = Trim(rd("DuenoTitulo"))
                If Not IsDBNull(rd("DuenoTel")) Then FileDefinition.SysDatos.sDuenoTel = Trim(rd("DuenoTel"))
                ' From here on, each field is cleared before its column is read, so a NULL column
                ' leaves an empty value rather than one from a previous company.
                FileDefinition.SysDatos.sCna = ""
                If Not IsDBNull(rd("SenaC")) Then FileDefinition.SysDatos.sCna = Trim(rd("SenaC"))
                FileDefinition.SysDatos.sComOper = ""
                If Not IsDBNull(rd("ComOper")) Then FileDefinition.SysDatos.sComOper = Trim(rd("ComOper"))
                FileDefinition.SysDatos.sFinOper = ""
                If Not IsDBNull(rd("FinOper")) Then FileDefinition.SysDatos.sFinOper = Trim(rd("FinOper"))
                FileDefinition.SysDatos.sCodInd = ""
                If Not IsDBNull(rd("CodigoInd")) Then FileDefinition.SysDatos.sCodInd = Trim(rd("CodigoInd"))
                FileDefinition.SysDatos.sCodCla = ""
                If Not IsDBNull(rd("CodigoCla")) Then FileDefinition.SysDatos.sCodCla = Trim(rd("CodigoCla"))
                FileDefinition.SysDatos.sDesPor = ""
                If Not IsDBNull(rd("DsDese")) Then FileDefinition.SysDatos.sDesPor = Trim(rd("DsDese"))
                FileDefinition.SysDatos.sDesApo = ""
                If Not IsDBNull(rd("DsApor")) Then FileDefinition.SysDatos.sDesApo = Trim(rd("DsApor"))
                FileDefinition.SysDatos.sIncPor = ""
                If Not IsDBNull(rd("ItTipIn")) Then FileDefinition.SysDatos.sIncPor = Trim(rd("ItTipIn"))
                ' sDesPlNM is reset to the number 0, unlike the text fields around it, and is
                ' assigned without Trim.
                FileDefinition.SysDatos.sDesPlNM = 0
                If Not IsDBNull(rd("DesPlanMN")) Then FileDefinition.SysDatos.sDesPlNM = rd("DesPlanMN")
                FileDefinition.SysDatos.sDesPoNM = ""
                If Not IsDBNull(rd("DesNoPoMN")) Then FileDefinition.SysDatos.sDesPoNM = Trim(rd("DesNoPoMN"))
            End If
        Catch ex As Exception
            ' The method name is appended so the message shows where the failure happened.
            RenvoDor.Show(ex.Message() & vbCrLf & "ReadSysDatos", MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
        ' Cleanup sits after the Try, so the reader and connection are closed even after a caught
        ' error.
        rd.Close()
        conn.Close()
        conn.Dispose()
    End Sub

    ''' <summary>
    ''' Runs one statement that returns no rows against the current company database. The Using
    ''' blocks dispose the command and connection on both success and failure. Any exception is
    ''' swallowed and reported only through answer = 137. answer is never reset to 0 here, so a
    ''' caller must clear it first to tell success apart.
    ''' </summary>
    Public Sub ExecuteSQLCmd(sql As String)
        Try
            Using conn As New MySqlConnection(GetMariaDBConnString())
                Using cmd As New MySqlCommand(sql, conn)
                    conn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            answer = 137
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when Nominas has at least one row. Any failure, including a lost connection,
    ''' also returns False, so "no payroll" and "could not check" look the same. With no As clause,
    ''' the function returns Object.
    ''' </summary>
    Public Function CheckSiHayNominas()
        Dim conn As MySqlConnection = Nothing
        Try
            'MySql, para determinar si existe al menos UN registro en la tabla Nominas, podemos usar una consulta que verifique la existencia de filas. La consulta más eficiente y adecuada para comprobar la existencia es la siguiente:
            conn = New MySqlConnection(GetMariaDBConnString())
            Dim cmd As MySqlCommand = conn.CreateCommand()
            ' EXISTS always yields exactly one row, holding 0 or 1.
            cmd.CommandText = "SELECT EXISTS(SELECT 1 FROM Nominas) AS Cnt"
            conn.Open()
            Dim rd As MySqlDataReader = cmd.ExecuteReader()
            If rd.Read() Then
                ' Stores the result as text in the shared ScratchText, replacing whatever it held
                ' before.
                Variables.ScratchText = CType(rd("Cnt"), String)
            End If
            rd.Close()
            conn.Close()
            conn.Dispose()
            ' Late binding converts the text back to a number, so "1" > 0 is True and "0" > 0 is
            ' False.
            If Variables.ScratchText > 0 Then
                Return True
            End If
            Return False
        Catch
            If conn IsNot Nothing Then conn.Dispose()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the statement in sql and copies the first row's sums into shared total variables.
    ''' answer ends at 0 on success and 255 on a read error or a zero TPagos. Open and ExecuteReader
    ''' are outside the Try, so an empty or broken sql raises an error to the caller.
    ''' </summary>
    Public Sub GetTotalesFlat()
        answer = 0
        Dim conn As New MySqlConnection(GetMariaDBConnString())
        Dim cmd As MySqlCommand = conn.CreateCommand()
        cmd.CommandText = sql
        conn.Open()
        Dim rd As MySqlDataReader = Nothing
        Try
            rd = cmd.ExecuteReader()
        Catch
            conn.Dispose()
            Throw
        End Try
        Try
            If rd.Read() Then
                ' SUM over no matching rows returns NULL, and a NULL is skipped here. The variable
                ' then keeps its earlier value, so totals are not zeroed by this method.
                If Not IsDBNull(rd("TPagos")) Then TPagos = CType(rd("TPagos"), Decimal)
                If Not IsDBNull(rd("TPropinas")) Then TPropinas = CType(rd("TPropinas"), Decimal)
                If Not IsDBNull(rd("TsSS")) Then TotalSocialSecurityS = CType(rd("TsSS"), Decimal)
                If Not IsDBNull(rd("TsSA")) Then TotalSocialSecurityA = CType(rd("TsSA"), Decimal)
                If Not IsDBNull(rd("TDmr")) Then TotalDisabilityMedicalR = CType(rd("TDmr"), Decimal)
                If Not IsDBNull(rd("TDma")) Then TotalDisabilityMedicalA = CType(rd("TDma"), Decimal)
                If Not IsDBNull(rd("TDeS")) Then TotalDisability = CType(rd("TDeS"), Decimal)
                If Not IsDBNull(rd("TsICP")) Then TotalIncapacityS = CType(rd("TsICP"), Decimal)
                If Not IsDBNull(rd("TSSocR")) Then TotalSocialSecurityR = CType(rd("TSSocR"), Decimal)
                If Not IsDBNull(rd("TSSocA")) Then TotalSocialSecurityAmount = CType(rd("TSSocA"), Decimal)
                If Not IsDBNull(rd("TMedicaR")) Then TMedicaR = CType(rd("TMedicaR"), Decimal)
                If Not IsDBNull(rd("TMedicaA")) Then TMedicaA = CType(rd("TMedicaA"), Decimal)
                If Not IsDBNull(rd("TMedReR")) Then TotalMedicalReimbursementR = CType(rd("TMedReR"), Decimal)
                If Not IsDBNull(rd("TMedReA")) Then TotalMedicalReimbursementA = CType(rd("TMedReA"), Decimal)
                If Not IsDBNull(rd("TIncTax")) Then TIncTax = CType(rd("TIncTax"), Decimal)
                If Not IsDBNull(rd("TIncapR")) Then TIncapR = CType(rd("TIncapR"), Decimal)
                If Not IsDBNull(rd("TSChofR")) Then TSChofR = CType(rd("TSChofR"), Decimal)
                If Not IsDBNull(rd("TAdic1")) Then TAdici1 = CType(rd("TAdic1"), Decimal)
                If Not IsDBNull(rd("TAdic2")) Then TAdici2 = CType(rd("TAdic2"), Decimal)
                If Not IsDBNull(rd("TAdic3")) Then TAdici3 = CType(rd("TAdic3"), Decimal)
                If Not IsDBNull(rd("TAdic4")) Then TAdici4 = CType(rd("TAdic4"), Decimal)
                If Not IsDBNull(rd("TAdic5")) Then TAdici5 = CType(rd("TAdic5"), Decimal)
                If Not IsDBNull(rd("TDedFi1")) Then TotalFixedDeduction1 = CType(rd("TDedFi1"), Decimal)
                If Not IsDBNull(rd("TDedFi2")) Then TotalFixedDeduction2 = CType(rd("TDedFi2"), Decimal)
                If Not IsDBNull(rd("TDedFi3")) Then TotalFixedDeduction3 = CType(rd("TDedFi3"), Decimal)
                If Not IsDBNull(rd("TFonReT")) Then TotalRetirementFund = CType(rd("TFonReT"), Decimal)
                If Not IsDBNull(rd("TDPlaC1")) Then TotalQuotaPlan1 = CType(rd("TDPlaC1"), Decimal)
                If Not IsDBNull(rd("TDPlaC2")) Then TotalQuotaPlan2 = CType(rd("TDPlaC2"), Decimal)
                If Not IsDBNull(rd("TPlNoCT")) Then TotalNonQuotaPlan = CType(rd("TPlNoCT"), Decimal)
                If Not IsDBNull(rd("TAhoDupT")) Then TotalSavingsDouble = CType(rd("TAhoDupT"), Decimal)
                If Not IsDBNull(rd("TCubSalT")) Then TotalSalaryCut = CType(rd("TCubSalT"), Decimal)
                If Not IsDBNull(rd("TDonatiT")) Then TDonatiT = CType(rd("TDonatiT"), Decimal)
                If Not IsDBNull(rd("TNetoNom")) Then TNetoNom = CType(rd("TNetoNom"), Decimal)
                If Not IsDBNull(rd("TPagNoT1")) Then TotalNonTaxablePayment1 = CType(rd("TPagNoT1"), Decimal)
                If Not IsDBNull(rd("TPagNoT2")) Then TotalNonTaxablePayment2 = CType(rd("TPagNoT2"), Decimal)
                ' The threshold checks below read TotalDisabilityMedicalR and
                ' TotalDisabilityMedicalA, which were set from TDmr and TDma earlier in this same
                ' row, so those assignments must stay above these lines.
                If Not IsDBNull(rd("TotSuMr2")) Then
                    TotalSubjectMr2 = CType(rd("TotSuMr2"), Decimal)
                    ' The sum is kept only if TotalDisabilityMedicalR is at least 200000. For
                    ' example, TDmr = 150000 sets TotalSubjectMr2 to 0 even when TotSuMr2 was
                    ' 5000, while TDmr = 250000 keeps the 5000.
                    If TotalDisabilityMedicalR < 200000.0F Then TotalSubjectMr2 = 0
                End If
                If Not IsDBNull(rd("TotSuMa2")) Then
                    TotalSubjectMa2 = CType(rd("TotSuMa2"), Decimal)
                    ' Same rule, applied to TotalSubjectMa2 using TotalDisabilityMedicalA.
                    If TotalDisabilityMedicalA < 200000.0F Then TotalSubjectMa2 = 0
                End If
                If Not IsDBNull(rd("TNeto")) Then TNeto = CType(rd("TNeto"), Decimal)
            End If
            rd.Close()
            conn.Close()
            conn.Dispose()
        Catch dbEx As Exception
            RenvoDor.Show(dbEx.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            rd.Close()
            conn.Dispose()
            ' Exit Sub returns right away, so the TPagos check below is skipped and answer stays
            ' 255.
            Exit Sub
        End Try
        ' A zero payment total marks the run with answer 255 even when the query succeeded. This
        ' includes a NULL TPagos when the earlier value was already 0.
        If TPagos = 0 Then answer = 255
    End Sub

End Module
