Imports ZenvaNor.Database
Imports MySqlConnector

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    '
    Private Sub EmpleadoCreate()
        ' Any exception from the field setup, the ID lookup or either statement lands in the
        ' single Catch, which shows only the message; CleanScr and GetLastEmp are then skipped, so
        ' the form keeps what was typed.
        Try
            ' SetParamVariablesEmp fills the Variables.e* fields that the INSERT below reads, so
            ' it must run before the statement text is built; EmpleadoUpdate relies on it in the
            ' same way.
            SetParamVariablesEmp()
            '
            Variables.valx = Variables.TotEmpActive + Variables.TotEmpInactive + 1
            ' Variables.valx has just been set to one more than the active plus inactive totals.
            ' The next line reads Variables.IDNumber after this call returns, so the EmpSort value
            ' is whatever number is held there at that point.
            Database.TotEmpActiveID()
            ' Pads to seven digits with leading zeros, so 42 gives "0000042"; a longer number is
            ' kept whole, not cut. Fixed width makes text ordering of EmpSort follow numeric
            ' order, since "0000042" sorts before "0000100".
            Dim str As String = Variables.IDNumber.ToString.PadLeft(7, "0"c)
            '
            Using Conn As New MySqlConnection(GetMariaDBConnString)
                ' One connection serves both statements below: the INSERT and then the UPDATE that
                ' stamps the loan IDs.
                Conn.Open()
                ' A single command object is reused: first for the plain-text INSERT, then, after
                ' its parameters are cleared, for the parameterized UPDATE.
                Using cmd As MySqlCommand = Conn.CreateCommand
                    ' Columns and values are paired by position, so a new column must be added at
                    ' the same place in both lists. Values are quoted text, except PDCKOAhorro and
                    ' PDOkPreNote, which are written bare or as NULL when Nothing, and the three
                    ' loan amounts per loan. Those amounts go through Val after the thousands
                    ' commas are removed, so "1,250.50" gives 1250.5 and an empty box gives 0.
                    ' Prestamo1Balance and Prestamo2Balance take tbRet1 and tbRet2.
                    Database.sql = "INSERT INTO Empleados (" &
                        "Codigo,TransVer,Activo,Borrar,EmpSort,Nombre,Inicial,ApellidoPat,ApellidoMat,Dire1,Dire2,Ciudad,Pais,ZipCode,SegSoc," &
                        "EstCivil,Departamento,Proyecto,Categoria,FechaIng,FechaNac,FechaCese,Exencion,Dependientes,TipoHora1,TipoHora2,TipoHora3," &
                        "Licencia,TelVoz,TelExt,TelEmer,ClaFondo,Puesto,DedFija1,DedFija2,DedFija3," &
                        "ComDFij1,ComDFij2,ComDFij3,VacCalFecha,EnfCalFecha,HorasVac,HorasEnf,Concesiones,TiempoSer,SueldoSem," &
                        "SueldoBSem,SueldoQuin,SueldoMen,EmpPorcAdic,EmpCantAdic,EmpParcial,EmpUsarPorc,EmpCustodia,EmpVeterano,EmpMSRRS,EmpAgrSN," &
                        "EmpGana20M,VacVencidas,EmpIncChof,Vac1,Vac2,Vac3,Vac4,Enf1,Enf2,Enf3,Enf4,EMail," &
                        "PagTrib1,PagTrib2,PagTrib3,NomPagTrib1,NomPagTrib2,NomPagTrib3,PagNoTrib1,PagNoTrib2,PagNoTrib3,NomPagNoTrib1,NomPagNoTrib2,NomPagNoTrib3," &
                        "PlanCua1,PlanCua2,PlanNoCua1,NombPlnCua1,NombPlnCua2,NombPlnNCua1,EmpUsarCant,PDRutaCuentaE,PDDigCuentaE,PDNumCuentaE,PDCKOAhorro,PDOkPreNote," &
                        "Prestamo1Balance,Prestamo1Original,Prestamo1Descontar,Prestamo1Descripcion," &
                        "Prestamo2Balance,Prestamo2Original,Prestamo2Descontar,Prestamo2Descripcion" &
                        ") VALUES(" &
                        "'" & Variables.eCodigo & "','" & Variables.Fb & "','" & Variables.eActivo & "','" & Variables.eBorrar & "','" & str & "','" & Variables.eNombre & "','" & Variables.eInicial & "','" & Variables.eApelPat & "','" & Variables.eApelMat & "','" &
                        Variables.eDir1 & "','" & Variables.eDir2 & "','" & Variables.eCiudad & "','" & Variables.ePais & "','" & Variables.eZipCode & "','" & Variables.eSegSoc & "','" &
                        Variables.eEstCiv & "','" & Variables.eDepartam & "','" & Variables.eProyecto & "','" & Variables.eCategori & "','" & Variables.eFechaIng & "','" & Variables.eFechaNac & "','" & Variables.eFechaCese & "','" & Variables.eExenc & "','" & Variables.eDepen & "','" & Variables.eTipoHor1 & "','" & Variables.eTipoHor2 & "','" & Variables.eTipoHor3 & "','" &
                        Variables.eLicencia & "','" & Variables.eTelVoz & "','" & Variables.eTelExt & "','" & Variables.eTelEme & "','" & Variables.eClaFondo & "','" & Variables.ePuesto & "','" & Variables.eDedFija1 & "','" & Variables.eDedFija2 & "','" & Variables.eDedFija3 & "','" &
                        Variables.eDFijaCo1 & "','" & Variables.eDFijaCo2 & "','" & Variables.eDFijaCo3 & "','" & Variables.eFechaVac & "','" & Variables.eFechaEnf & "','" & Variables.eHoraVac & "','" & Variables.eHoraEnf & "','" & Variables.eConces & "','" & Variables.eTieSer & "','" & Variables.eSueldSem & "','" &
                        Variables.eSuelBSem & "','" & Variables.eSueldQui & "','" & Variables.eSueldMen & "','" & Variables.ePorcAdic & "','" & Variables.eCantAdic & "','" & Variables.eEmpParc & "','" & Variables.eUsarPorc & "','" & Variables.eCusCompa & "','" & Variables.eEmpVeter & "','" & Variables.eEmpMssrr & "','" & Variables.eEmpAgr & "','" &
                        Variables.eEmpGaM20 & "','" & Variables.eVacVenc & "','" & Variables.eRetenSch & "','" & Variables.eForVac1 & "','" & Variables.eForVac2 & "','" & Variables.eForVac3 & "','" & Variables.eForVac4 & "','" & Variables.eForEnf1 & "','" & Variables.eForEnf2 & "','" & Variables.eForEnf3 & "','" & Variables.eForEnf4 & "','" & Variables.eEmail & "','" &
                        Variables.ePagoTrib1 & "','" & Variables.ePagoTrib2 & "','" & Variables.ePagoTrib3 & "','" & Variables.ePagoTribCom1 & "','" & Variables.ePagoTribCom2 & "','" & Variables.ePagoTribCom3 & "','" & Variables.ePagoNoTrib1 & "','" & Variables.ePagoNoTrib2 & "','" & Variables.ePagoNoTrib3 & "','" & Variables.ePagoNoTribCom1 & "','" & Variables.ePagoNoTribCom2 & "','" & Variables.ePagoNoTribCom3 & "','" &
                        Variables.ePlanCua1 & "','" & Variables.ePlanCua2 & "','" & Variables.ePlanNoCua & "','" & Variables.ePlanCuaCom1 & "','" & Variables.ePlanCuaCom2 & "','" & Variables.ePlanNoCuaCom & "','" & Variables.eUsarCant & "','" & Variables.ePDRutaCuentaE & "','" & Variables.ePDDIgCuentaE & "','" & Variables.ePDNumCuentaE & "'," & If(Variables.ePDCKOAhorro IsNot Nothing, Variables.ePDCKOAhorro.ToString, "NULL") & "," & If(Variables.ePDOKPreNote IsNot Nothing, Variables.ePDOKPreNote.ToString, "NULL") & "," &
                        Val(tbRet1.Text.Replace(",", "")) & "," & Val(tbPrestOrg1.Text.Replace(",", "")) & "," & Val(tbPrest1.Text.Replace(",", "")) & ",'" & tbPresDesc1.Text.Replace("'", "''") & "'," &
                        Val(tbRet2.Text.Replace(",", "")) & "," & Val(tbPrestOrg2.Text.Replace(",", "")) & "," & Val(tbPrest2.Text.Replace(",", "")) & ",'" & tbPresDesc2.Text.Replace("'", "''") & "')"
                    With cmd
                        ' sql is the INSERT text just assembled in Database.sql.
                        .CommandText = sql
                        ' The INSERT runs first; if it throws, the loan ID update below never runs
                        ' and the new row keeps no loan IDs.
                        .ExecuteNonQuery()
                        ' Asignar Id+FechaIni inmediatamente para evitar que deje abierto un prestamo
                        Dim id1 As String = If(Val(tbPrestOrg1.Text.Replace(",", "")) > 0, Guid.NewGuid().ToString(), "")
                        ' Loan 2 follows the same rule as loan 1: it gets a fresh GUID only when
                        ' its original amount is above zero, so "0.00" or an empty box leaves id2
                        ' empty.
                        Dim id2 As String = If(Val(tbPrestOrg2.Text.Replace(",", "")) > 0, Guid.NewGuid().ToString(), "")
                        ' The start date is stored as eight-digit year-month-day text, the same
                        ' form EmpleadoUpdate writes for a new loan.
                        Dim fecha As String = Date.Today.ToString("yyyyMMdd")
                        ' Clearing the parameters ensures the UPDATE carries exactly the five
                        ' parameters added below.
                        .Parameters.Clear()
                        ' The new row is found again by Codigo. Every row holding that Codigo
                        ' receives these IDs and dates.
                        .CommandText = "UPDATE Empleados SET " &
                            "Prestamo1Id=@Id1,Prestamo1FechaIni=@Fecha1," &
                            "Prestamo2Id=@Id2,Prestamo2FechaIni=@Fecha2 " &
                            "WHERE Codigo=@Codigo"
                        ' An empty id is written as DBNull, so a loan with no original amount
                        ' stores NULL instead of an empty string.
                        .Parameters.AddWithValue("@Id1", If(id1 <> "", id1, DBNull.Value))
                        ' The date follows its id: a loan has a start date exactly when it has an
                        ' ID.
                        .Parameters.AddWithValue("@Fecha1", If(id1 <> "", fecha, DBNull.Value))
                        .Parameters.AddWithValue("@Id2", If(id2 <> "", id2, DBNull.Value))
                        .Parameters.AddWithValue("@Fecha2", If(id2 <> "", fecha, DBNull.Value))
                        ' The same Variables.eCodigo value that the INSERT wrote into the Codigo
                        ' column.
                        .Parameters.AddWithValue("@Codigo", Variables.eCodigo)
                        .ExecuteNonQuery()
                    End With
                    Conn.Dispose()
                End Using
            End Using
            ' Reached only when both statements succeed; the screen is then cleared and GetLastEmp
            ' runs.
            CleanScr()
            GetLastEmp()
        Catch ex As Exception
            ' Only the exception text is shown. A failure in the second statement leaves the
            ' inserted row without loan IDs.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    '
    Private Sub EmpleadoUpdate()
        '
        SetParamVariablesEmp()

        ' ── Generar IDs si es un préstamo nuevo ──────────────
        Dim fechaHoy As String = Date.Today.ToString("yyyyMMdd")
        ' A loan gets an ID and start date only when its original amount is above zero and it has
        ' no ID yet. An existing ID and date are kept, and they are kept even if the original is
        ' later set to 0. For example, "5,000.00" gives Val 5000 > 0, so with Prestamo1IdActual
        ' empty it receives a new GUID and today's date.
        If Val(tbPrestOrg1.Text.Replace(",", "")) > 0 AndAlso Prestamo1IdActual = "" Then
            Prestamo1IdActual = Guid.NewGuid().ToString()
            Prestamo1FechaIniActual = fechaHoy
        End If
        ' Same rule for loan 2, checked independently of loan 1.
        If Val(tbPrestOrg2.Text.Replace(",", "")) > 0 AndAlso Prestamo2IdActual = "" Then
            Prestamo2IdActual = Guid.NewGuid().ToString()
            Prestamo2FechaIniActual = fechaHoy
        End If

        ' SetParamVariablesEmp and the ID generation above run outside this Try, so an exception
        ' there is not caught here.
        Try
            ' The row is chosen by Variables.CodigoActual. Codigo, Activo, Borrar, EmpSort,
            ' TiempoSer and VacVencidas are not in the SET list and keep their stored values. Loan
            ' IDs and start dates are written as quoted text, so a loan without an ID is stored as
            ' an empty string, unlike the NULL that EmpleadoCreate writes.
            Database.sql = "UPDATE Empleados SET " &
                "TransVer='" & Variables.Fb & "'," &
                "Nombre='" & Variables.eNombre & "'," &
                "Inicial='" & Variables.eInicial & "'," &
                "ApellidoPat='" & Variables.eApelPat & "'," &
                "ApellidoMat='" & Variables.eApelMat & "'," &
                "Dire1='" & Variables.eDir1 & "'," &
                "Dire2='" & Variables.eDir2 & "'," &
                "Ciudad='" & Variables.eCiudad & "'," &
                "Pais='" & Variables.ePais & "'," &
                "ZipCode='" & Variables.eZipCode & "'," &
                "SegSoc='" & Variables.eSegSoc & "'," &
                "EstCivil='" & Variables.eEstCiv & "'," &
                "Departamento='" & Variables.eDepartam & "'," &
                "Proyecto='" & Variables.eProyecto & "'," &
                "Categoria='" & Variables.eCategori & "'," &
                "FechaIng='" & Variables.eFechaIng & "'," &
                "FechaNac='" & Variables.eFechaNac & "'," &
                "FechaCese='" & Variables.eFechaCese & "'," &
                "Exencion='" & Variables.eExenc & "'," &
                "TipoHora1='" & Variables.eTipoHor1 & "'," &
                "TipoHora2='" & Variables.eTipoHor2 & "'," &
                "TipoHora3='" & Variables.eTipoHor3 & "'," &
                "Email='" & Variables.eEmail & "'," &
                "Licencia='" & Variables.eLicencia & "'," &
                "TelVoz='" & Variables.eTelVoz & "'," &
                "TelExt='" & Variables.eTelExt & "'," &
                "TelEmer='" & Variables.eTelEme & "'," &
                "ClaFondo='" & Variables.eClaFondo & "'," &
                "Puesto='" & Variables.ePuesto & "'," &
                "DedFija1='" & Variables.eDedFija1 & "'," &
                "DedFija2='" & Variables.eDedFija2 & "'," &
                "DedFija3='" & Variables.eDedFija3 & "'," &
                "ComDFij1='" & Variables.eDFijaCo1 & "'," &
                "ComDFij2='" & Variables.eDFijaCo2 & "'," &
                "ComDFij3='" & Variables.eDFijaCo3 & "'," &
                "VacCalFecha='" & Variables.eFechaVac & "'," &
                "EnfCalFecha='" & Variables.eFechaEnf & "'," &
                "HorasVac='" & Variables.eHoraVac & "'," &
                "HorasEnf='" & Variables.eHoraEnf & "'," &
                "Concesiones='" & Variables.eConces & "'," &
                "Dependientes='" & Variables.eDepen & "'," &
                "SueldoSem='" & Variables.eSueldSem & "'," &
                "SueldoBSem='" & Variables.eSuelBSem & "'," &
                "SueldoQuin='" & Variables.eSueldQui & "'," &
                "SueldoMen='" & Variables.eSueldMen & "'," &
                "EmpPorcAdic='" & Variables.ePorcAdic & "'," &
                "EmpCantAdic='" & Variables.eCantAdic & "'," &
                "EmpAgrSN='" & Variables.eEmpAgr & "'," &
                "EmpParcial='" & Variables.eEmpParc & "'," &
                "EmpUsarPorc='" & Variables.eUsarPorc & "'," &
                "EmpCustodia='" & Variables.eCusCompa & "'," &
                "EmpVeterano='" & Variables.eEmpVeter & "'," &
                "EmpMSRRS='" & Variables.eEmpMssrr & "'," &
                "EmpGana20M='" & Variables.eEmpGaM20 & "'," &
                "EmpIncChof='" & Variables.eRetenSch & "'," &
                "Vac1='" & Variables.eForVac1 & "'," &
                "Vac2='" & Variables.eForVac2 & "'," &
                "Vac3='" & Variables.eForVac3 & "'," &
                "Vac4='" & Variables.eForVac4 & "'," &
                "Enf1='" & Variables.eForEnf1 & "'," &
                "Enf2='" & Variables.eForEnf2 & "'," &
                "Enf3='" & Variables.eForEnf3 & "'," &
                "Enf4='" & Variables.eForEnf4 & "'," &
                "PagTrib1='" & Variables.ePagoTrib1 & "'," &
                "PagTrib2='" & Variables.ePagoTrib2 & "'," &
                "PagTrib3='" & Variables.ePagoTrib3 & "'," &
                "NomPagTrib1='" & Variables.ePagoTribCom1 & "'," &
                "NomPagTrib2='" & Variables.ePagoTribCom2 & "'," &
                "NomPagTrib3='" & Variables.ePagoTribCom3 & "'," &
                "PagNoTrib1='" & Variables.ePagoNoTrib1 & "'," &
                "PagNoTrib2='" & Variables.ePagoNoTrib2 & "'," &
                "PagNoTrib3='" & Variables.ePagoNoTrib3 & "'," &
                "NomPagNoTrib1='" & Variables.ePagoNoTribCom1 & "'," &
                "NomPagNoTrib2='" & Variables.ePagoNoTribCom2 & "'," &
                "NomPagNoTrib3='" & Variables.ePagoNoTribCom3 & "'," &
                "PlanCua1='" & Variables.ePlanCua1 & "'," &
                "PlanCua2='" & Variables.ePlanCua2 & "'," &
                "PlanNoCua1='" & Variables.ePlanNoCua & "'," &
                "NombPlnCua1='" & Variables.ePlanCuaCom1 & "'," &
                "NombPlnCua2='" & Variables.ePlanCuaCom2 & "'," &
                "NombPlnNCua1='" & Variables.ePlanNoCuaCom & "'," &
                "EmpUsarCant='" & Variables.eUsarCant & "'," &
                "PDRutaCuentaE='" & Variables.ePDRutaCuentaE & "'," &
                "PDDigCuentaE='" & Variables.ePDDIgCuentaE & "'," &
                "PDNumCuentaE='" & Variables.ePDNumCuentaE & "'," &
                "PDCKOAhorro=" & If(Variables.ePDCKOAhorro IsNot Nothing, Variables.ePDCKOAhorro.ToString, "NULL") & "," &
                "PDOkPreNote=" & If(Variables.ePDOKPreNote IsNot Nothing, Variables.ePDOKPreNote.ToString, "NULL") & "," &
                "Prestamo1Balance=" & Val(tbRet1.Text.Replace(",", "")) & "," &
                "Prestamo1Original=" & Val(tbPrestOrg1.Text.Replace(",", "")) & "," &
                "Prestamo1Descontar=" & Val(tbPrest1.Text.Replace(",", "")) & "," &
                "Prestamo1Descripcion='" & tbPresDesc1.Text.Replace("'", "''") & "'," &
                "Prestamo2Balance=" & Val(tbRet2.Text.Replace(",", "")) & "," &
                "Prestamo2Original=" & Val(tbPrestOrg2.Text.Replace(",", "")) & "," &
                "Prestamo2Descontar=" & Val(tbPrest2.Text.Replace(",", "")) & "," &
                "Prestamo2Descripcion='" & tbPresDesc2.Text.Replace("'", "''") & "'," &
                "Prestamo1Id='" & Prestamo1IdActual & "'," &
                "Prestamo1FechaIni='" & Prestamo1FechaIniActual & "'," &
                "Prestamo2Id='" & Prestamo2IdActual & "'," &
                "Prestamo2FechaIni='" & Prestamo2FechaIniActual & "' " &
                "WHERE Codigo='" & Variables.CodigoActual & "'"
            ' ExecuteSQLCmd swallows a database error and only leaves answer at 137, so answer is
            ' cleared first and a failed save is reported.
            answer = 0
            ExecuteSQLCmd(Database.sql)
            ' On 137 the error dialog shows and the method returns before the names are copied to
            ' Nominas, before the panel is closed and before the XML save, so the edits stay on
            ' screen.
            If answer = 137 Then MsgId = "ErrorSystemaEmp" : ShowErrorDialog(Me) : Exit Sub
            ' Name changes are copied to Nominas only after the employee row update did not report
            ' 137.
            ChangePagosWithNewNames()
            SetPanelContOff()
            ' Reached only after the employee update did not report 137; the three steps run in
            ' this order.
            FilesDef.CompdataXmlSaveNormal()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    '
    Private Sub ChangePagosWithNewNames()
        ' Four separate UPDATEs, one column each, change the Nominas rows whose codigoNm matches
        ' nc. One failure does not stop the later statements from running.
        Try
            ' Names come from the text boxes, not from Variables.e*, and are trimmed first: "  Ana
            ' " becomes "Ana".
            Variables.valor1 = Trim(tbNombre.Text)
            Variables.valor2 = Trim(tbInicial.Text)
            Variables.valor3 = Trim(tbApePat.Text)
            Variables.valor4 = Trim(tbApeMat.Text)
            ' answer is reset once before all four statements, so a 137 left by any one of them
            ' still holds at the check after the last.
            answer = 0
            ' Quotes are doubled before embedding, so O'Neil is sent as O''Neil and the SQL
            ' literal stays closed.
            Database.sql = "UPDATE Nominas SET " & "Nombre='" & Variables.valor1.Replace("'", "''") & "' WHERE codigoNm='" & nc & "'"
            ExecuteSQLCmd(Database.sql)
            Database.sql = "UPDATE Nominas SET " & "Inicial='" & Variables.valor2.Replace("'", "''") & "' WHERE codigoNm='" & nc & "'"
            ExecuteSQLCmd(Database.sql)
            Database.sql = "UPDATE Nominas SET " & "ApellidoPat='" & Variables.valor3.Replace("'", "''") & "' WHERE codigoNm='" & nc & "'"
            ExecuteSQLCmd(Database.sql)
            Database.sql = "UPDATE Nominas SET " & "ApellidoMat='" & Variables.valor4.Replace("'", "''") & "' WHERE codigoNm='" & nc & "'"
            ExecuteSQLCmd(Database.sql)
            ' A failed update is seen only as answer 137, which ExecuteSQLCmd leaves.
            If answer = 137 Then MsgId = "ErrorSystemaEmp" : ShowErrorDialog(Me)
        Catch ex As Exception
            ' An exception here shows only its message; the employee row has already been saved by
            ' then.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    '
End Class
