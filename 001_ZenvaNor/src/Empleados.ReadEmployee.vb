Partial Public Class Empleados
    Inherits Form

    ''' <summary>
    ''' Fills the form from the Empleados row whose Codigo equals CodigoActual. Afterwards answer is
    ''' 0 when every field loaded and 255 when the read failed. FlagStart is True while the controls
    ''' are being filled and is set back to False on both paths.
    ''' </summary>
    Private Sub ReadUnEmpleado()
        FlagStart = True
        answer = 0
        CleanScr()
        Dim connection1 = New MySqlConnector.MySqlConnection(Database.GetMariaDBConnString)
        Dim command1 = connection1.CreateCommand
        Dim tmp, fi As String
        command1.CommandText = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
        ' The employee code is sent as a bound parameter, so it is never spliced into the SQL
        ' text.
        command1.Parameters.AddWithValue("@Codigo", CodigoActual)
        connection1.Open()
        ' Any exception raised between here and the Catch jumps straight to the handler. That
        ' includes a missing column, a DBNull assigned to a Text property or a failed conversion.
        ' Controls filled before the failing line keep their new values.
        Try
            rd = command1.ExecuteReader
            rd.Read()
            IDNumber = rd("EmpSort")
            tbCodigo.Text = rd("codigo")
            nc = rd("codigo")
            TranAct = rd("TransVer")
            tbNombre.Text = rd("Nombre")
            nn = rd("Nombre")
            bor = rd("Borrar")
            tbInicial.Text = rd("Inicial")
            ni = rd("Inicial")
            tbApePat.Text = rd("ApellidoPat")
            np = rd("ApellidoPat")
            tbApeMat.Text = rd("ApellidoMat")
            nm = rd("ApellidoMat")
            tbDirP1.Text = rd("Dire1")
            tbDirP2.Text = rd("Dire2")
            tbMunP.Text = rd("Ciudad")
            tbPaisP.Text = rd("Pais")
            tbDirP1.Text = rd("Dire1")
            tbDirP2.Text = rd("Dire2")
            tbMunP.Text = rd("Ciudad")
            tbPaisP.Text = rd("Pais")
            ' The zip combo is filled from the trimmed city before its value is assigned below.
            FillZipCodes(UltraCombo1, tbMunP.Text.Trim)
            ' The stored zip is split into a 5-digit code and a 4-digit extension. For example,
            ' "007251234" gives combo "00725" and tbZip4 "1234". "00725" gives "00725" and an
            ' empty tbZip4. A value shorter than 5 characters goes to the combo unchanged.
            tmpStr = rd("ZipCode").ToString.Trim
            UltraCombo1.Value = If(tmpStr.Length >= 5, tmpStr.Substring(0, 5), tmpStr)
            tbZip4.Text = If(tmpStr.Length >= 9, tmpStr.Substring(5, 4), "")
            mNumSS.Text = rd("SegSoc")
            tbDep.Text = rd("Departamento")
            tbProy.Text = rd("Proyecto")
            tbCat.Text = rd("Categoria")
            If Not IsDBNull(rd("Email")) Then
                tbEmail.Text = rd("Email")
            End If
            ' Dates are stored as yyyymmdd text and shown as mm/dd/yyyy using 1-based Mid. For
            ' example, "20190315" becomes "03/15/2019".
            tmp = rd("FechaIng")
            mFechaIng.Text = Mid(tmp, 5, 2) & "/" & Mid(tmp, 7, 2) & "/" & Mid(tmp, 1, 4)
            ' fi keeps the formatted hire date, and this is the value later passed to
            ' PullYearMonth.
            fi = mFechaIng.Text
            tmp = rd("FechaNac")
            mFechaNac.Text = Mid(tmp, 5, 2) & "/" & Mid(tmp, 7, 2) & "/" & Mid(tmp, 1, 4)
            tmp = rd("FechaCese")
            mFechaCese.Text = Mid(tmp, 5, 2) & "/" & Mid(tmp, 7, 2) & "/" & Mid(tmp, 1, 4)
            ' The hourly rates are shown with four decimals, so 12.5 becomes "12.5000".
            tmpStr = FormatNumber(rd("TipoHora1"), 4)
            tbTip1.Text = tmpStr
            tmpStr = FormatNumber(rd("TipoHora2"), 4)
            tbTip2.Text = tmpStr
            tmpStr = FormatNumber(rd("TipoHora3"), 4)
            tbTip3.Text = tmpStr
            tbLic.Text = rd("Licencia")
            mTelVoz.Text = rd("TelVoz")
            tbExtension.Text = Trim(rd("TelExt"))
            mTelEmer.Text = rd("TelEmer")
            tbPosOcupa.Text = rd("Puesto")
            ' FormatNumber without a digit count uses the regional default number of decimals.
            tbDed1.Text = FormatNumber(rd("DedFija1"))
            tbDed2.Text = FormatNumber(rd("DedFija2"))
            tbDed3.Text = FormatNumber(rd("DedFija3"))
            tbDedDesc1.Text = rd("ComDFij1")
            tbDedDesc2.Text = rd("ComDFij2")
            tbDedDesc3.Text = rd("ComDFij3")
            ' Convert.ToString turns a DBNull into an empty string, and Val of that is 0. A null
            ' loan amount therefore shows as 0.00 instead of raising an error.
            tbRet1.Text = FormatNumber(Val(Convert.ToString(rd("Prestamo1Balance"))), 2)
            tbPrest1.Text = FormatNumber(Val(Convert.ToString(rd("Prestamo1Descontar"))), 2)
            tbPrestOrg1.Text = FormatNumber(Val(Convert.ToString(rd("Prestamo1Original"))), 2)
            tbPresDesc1.Text = Convert.ToString(rd("Prestamo1Descripcion"))
            ' The loan id and start date are kept as plain strings, and a null one becomes an
            ' empty string.
            Prestamo1IdActual = Convert.ToString(rd("Prestamo1Id"))
            Prestamo1FechaIniActual = Convert.ToString(rd("Prestamo1FechaIni"))
            tbRet2.Text = FormatNumber(Val(Convert.ToString(rd("Prestamo2Balance"))), 2)
            tbPrest2.Text = FormatNumber(Val(Convert.ToString(rd("Prestamo2Descontar"))), 2)
            tbPrestOrg2.Text = FormatNumber(Val(Convert.ToString(rd("Prestamo2Original"))), 2)
            tbPresDesc2.Text = Convert.ToString(rd("Prestamo2Descripcion"))
            Prestamo2IdActual = Convert.ToString(rd("Prestamo2Id"))
            Prestamo2FechaIniActual = Convert.ToString(rd("Prestamo2FechaIni"))
            tmp = PullYearMonth(fi)
            tbAnoServ.Text = tmp
            tbSueldoSem.Text = FormatNumber(rd("SueldoSem"))
            tbSueldoBSem.Text = FormatNumber(rd("SueldoBSem"))
            tbSueldoQui.Text = FormatNumber(rd("SueldoQuin"))
            tbSueldoMen.Text = FormatNumber(rd("SueldoMen"))
            ' Concesiones and Dependientes are written only when they are above zero. Otherwise
            ' the box keeps whatever text it already had.
            If Val(rd("Concesiones")) > 0 Then tbConc.Text = rd("Concesiones")
            If Val(rd("Dependientes")) > 0 Then tbDepen.Text = rd("Dependientes")
            tbVac.Text = FormatNumber(rd("HorasVac"), 2)
            tbEnf.Text = FormatNumber(rd("HorasEnf"), 2)
            tmp = rd("VacCalFecha")
            mFechaCalcVac.Text = Mid(tmp, 5, 2) & "/" & Mid(tmp, 7, 2) & "/" & Mid(tmp, 1, 4)
            tmp = rd("EnfCalFecha")
            mFechaCalcEnf.Text = Mid(tmp, 5, 2) & "/" & Mid(tmp, 7, 2) & "/" & Mid(tmp, 1, 4)
            ' The stored markers "&SNP" and "&SNC" are shown as empty project and category boxes.
            If tbProy.Text = "&SNP" Then
                tbProy.Text = ""
            End If
            If tbCat.Text = "&SNC" Then
                tbCat.Text = ""
            End If
            ' A phone number whose first character is "0" is cleared. For example, "0000000000"
            ' becomes "".
            If Mid(mTelVoz.Text, 1, 1) = "0" Then
                mTelVoz.Text = ""
            End If
            If Mid(mTelEmer.Text, 1, 1) = "0" Then
                mTelEmer.Text = ""
            End If
            ' The first cb1 item whose Original equals ClaFondo is selected. If ClaFondo is empty
            ' or nothing matches, the current selection is left unchanged.
            PrevFdo = rd("ClaFondo")
            If PrevFdo <> "" Then
                For Each yi As ClaFondoItem In cb1.Items
                    If yi.Original = PrevFdo Then
                        cb1.SelectedItem = yi
                        Exit For
                    End If
                Next
            End If
            ' EstCivil "C" checks CkE1 and keeps rb2 enabled. Any other value checks CkE2 and
            ' disables rb2.
            CkE1.Checked = False
            CkE2.Checked = False
            rb2.Enabled = True
            If rd("EstCivil") = "C" Then
                CkE1.Checked = True
            Else
                CkE2.Checked = True
                rb2.Enabled = False
            End If
            ' rb1 is the default, and a matching Exencion code overrides it. An "M" still selects
            ' rb2 even when the line above disabled it.
            rb1.Checked = True
            If rd("Exencion") = "C" Then rb1.Checked = True
            If rd("Exencion") = "M" Then rb2.Checked = True
            If rd("Exencion") = "N" Then rb3.Checked = True
40:         If Val(rd("EmpPorcAdic")) > 0 Then
                tbPorcIncTx.Text = rd("EmpPorcAdic")
            End If
            If Val(rd("EmpCantAdic")) > 0 Then
                tbCantIncTx.Text = FormatNumber(rd("EmpCantAdic"))
            End If
            ck1.Checked = False
            ck2.Checked = False
            ck3.Checked = False
            ck4.Checked = False
            ck5.Checked = False
            ck6.Checked = False
            ck8.Checked = False
            ' These flags count as true only when the stored value is 255. Any other value leaves
            ' the box unchecked.
            If rd("EmpAgrSN") = 255 Then ck1.Checked = True
            If rd("EmpParcial") = 255 Then ck2.Checked = True
            If rd("EmpGana20M") = 255 Then ck3.Checked = True
            If rd("EmpCustodia") = 255 Then ck4.Checked = True
            If rd("EmpVeterano") = 255 Then ck5.Checked = True
            If rd("EmpMSRRS") = 255 Then ck6.Checked = True
            If rd("EmpUsarPorc") = 255 Then ck7.Checked = True
            If rd("EmpIncChof") = 255 Then ck8.Checked = True
            ' EmpUsarCant is tested for DBNull before the comparison, because comparing a DBNull
            ' to 255 would throw.
            If Not IsDBNull(rd("EmpUsarCant")) Then
                If rd("EmpUsarCant") = 255 Then ck9.Checked = True
            End If
            ' The vacation and sick-leave values are copied raw, with no formatting.
            eForVac1 = rd("Vac1")
            eForVac2 = rd("Vac2")
            eForVac3 = rd("Vac3")
            eForVac4 = rd("Vac4")
            eForEnf1 = rd("Enf1")
            eForEnf2 = rd("Enf2")
            eForEnf3 = rd("Enf3")
            eForEnf4 = rd("Enf4")
            ' The extra pay amounts pass through Val before formatting, so text with no leading
            ' number shows as 0.00.
            tbI01.Text = FormatNumber(Val(rd("PagTrib1")))
            tbI02.Text = FormatNumber(Val(rd("PagTrib2")))
            tbI03.Text = FormatNumber(Val(rd("PagTrib3")))
            tbI04.Text = FormatNumber(Val(rd("PagNoTrib1")))
            tbI05.Text = FormatNumber(Val(rd("PagNoTrib2")))
            tbI06.Text = FormatNumber(Val(rd("PagNoTrib3")))
            tbI07.Text = FormatNumber(Val(rd("PlanCua1")))
            tbI08.Text = FormatNumber(Val(rd("PlanCua2")))
            tbI09.Text = FormatNumber(Val(rd("PlanNoCua1")))
            tbD01.Text = rd("NomPagTrib1")
            tbD02.Text = rd("NomPagTrib2")
            tbD03.Text = rd("NomPagTrib3")
            tbD04.Text = rd("NomPagNoTrib1")
            tbD05.Text = rd("NomPagNoTrib2")
            tbD06.Text = rd("NomPagNoTrib3")
            tbD07.Text = rd("NombPlnCua1")
            tbD08.Text = rd("NombPlnCua2")
            tbD09.Text = rd("NombPlnNCua1")
            ' The direct-deposit fields are read only when the routing value is not null.
            ' Otherwise both boxes are emptied and ckP1 to ckP4 are left as they were.
            If IsDBNull(rd("PDRutaCuentaE")) Then
                mNR1.Text = ""
                mNR2.Text = ""
            Else
                mNR1.Text = rd("PDRutaCuentaE")
                mNR2.Text = rd("PDNumCuentaE")
                ' PDCKOAhorro 1 checks ckP1 and 2 checks ckP2. Any other value checks neither box.
                If Not IsDBNull(rd("PDCKOAhorro")) Then
                    If rd("PDCKOAhorro") = 1 Then
                        ckP1.Checked = True
                    End If
                    If rd("PDCKOAhorro") = 2 Then
                        ckP2.Checked = True
                    End If
                End If
                ' PDOkPreNote follows the same scheme: 1 checks ckP3, 2 checks ckP4, and other
                ' values check neither.
                If Not IsDBNull(rd("PDOkPreNote")) Then
                    If rd("PDOkPreNote") = 1 Then
                        ckP3.Checked = True
                    End If
                    If rd("PDOkPreNote") = 2 Then
                        ckP4.Checked = True
                    End If
                End If
            End If
30:         rd.Close()
            ' The reader is closed and the connection disposed on this success path and in the handler.
            connection1.Dispose()
        Catch ex As Exception
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
            connection1.Dispose()
            ' On failure the exception text is shown with the title "Atención" and answer is set
            ' to 255. The method then returns before the panel and focus steps below.
            FlagStart = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Return
        End Try
35:     FlagStart = False
        ' These steps run only after the whole row was read without an exception. They turn the
        ' panel on, set TDat and put focus on the code box.
        SetPanelContOn()
        TDat = True
        tbCodigo.Focus()
    End Sub
End Class
