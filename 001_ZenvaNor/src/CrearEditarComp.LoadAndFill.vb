Imports System.IO
Imports MySqlConnector
Partial Public Class CrearEditarComp
    Inherits System.Windows.Forms.Form

    Private activatedOnce As Boolean = False

    Private Sub CrearEditarComp_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub

    Private Sub CrearEditarComp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Variables.UseForm = "CrearComp"
        Me.WindowState = FormWindowState.Maximized
        ResetTabStop()
        If Not activatedOnce Then
            activatedOnce = True
            SendKeys.Send("{TAB}")
            tbNomCom.Focus()
        End If
        Variables.FlagStart = False
        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' FlagStart stays True while the form loads and is cleared again here at the end of Load and
    ''' in Activated.
    ''' </summary>
    Private Sub CrearEditarComp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Variables.FlagStart = True

        ' ── Guardia de autorización: solo admin con perm_companias=1 ──
        Me.SuspendLayout()
        ' Authorization check: the user may open the form only if an active row for the current
        ' tenant and username has role admin or perm_companias = 1. A count of zero, or any
        ' exception from the connection or query, shows a message and closes the form.
        Try
            Using vcn As New MySqlConnection(Database.GetMariaConStringSecurity())
                vcn.Open()
                ' Tenant and username are bound as parameters @t and @u from LoginScreen rather
                ' than concatenated into the SQL.
                Dim sqlPerm As String = "SELECT COUNT(*) FROM nm_admin.nm_users " & _
                    "WHERE tenant_key=@t AND username=@u AND active=1 " & _
                    "AND (role='admin' OR perm_companias=1)"
                Using cmdP As New MySqlCommand(sqlPerm, vcn)
                    cmdP.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                    cmdP.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                    Dim cnt As Integer = Convert.ToInt32(cmdP.ExecuteScalar())
                    If cnt = 0 Then
                        RenvoDor.Show("No tiene autorización para agregar o editar compañías.",
                            MsgBoxStyle.Exclamation, "Atención")
                        ' BeginInvoke queues Close to run after Load returns, and Exit Sub skips
                        ' the rest of the setup, including loading data.
                        Me.BeginInvoke(New MethodInvoker(Sub() Me.Close()))
                        Exit Sub
                    End If
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show("Error verificando autorización: " & ex.Message,
                MsgBoxStyle.Critical, "Atención")
            Me.BeginInvoke(New MethodInvoker(Sub() Me.Close()))
            Exit Sub
        End Try

        EnableAltCodeMenuFix(Me, True)
        EnableCtrlAccentShortcuts(Me)

        ' CompOn chooses the mode. When True, the existing record is loaded into the form.
        ' Otherwise this year's default rates and maximums are read from the table file.
        If Variables.CompOn Then
            ReadAndFill()
            ' The button is relabelled only when ReadAndFill got through the whole fill and left
            ' TDat True.
            If TDat = True Then ub1.Text = "Actualizar Datos"
        Else
            SetActualValuesAsYear()
        End If

        ' The window title comes from SysDatos.sNombrePat in both modes, so on a new company it
        ' shows whatever that field already holds.
        Me.Text = FilesDef.SysDatos.sNombrePat

        Variables.FlagStart = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the last line of the table file is used. It is split on "|" and needs at least 13
    ''' fields; field 0 is ignored and fields 1 to 12 map in order to pSE through pMaxInc. A missing
    ''' file, an empty file or a short line exits with nothing changed. A field CDbl cannot parse
    ''' throws an exception.
    ''' </summary>
    Private Sub SetActualValuesAsYear()
        If Not File.Exists(My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo")) Then Exit Sub

        Dim lines() As String = System.IO.File.ReadAllLines(My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo"))
        If lines.Length = 0 Then Exit Sub

        Dim a As String() = lines(lines.Length - 1).Split("|"c)
        If a.Length < 13 Then Exit Sub

        Variables.pSE = CDec(CDbl(a(1)))
        Variables.pSP = CDec(CDbl(a(2)))
        Variables.pME = CDec(CDbl(a(3)))
        Variables.pMP = CDec(CDbl(a(4)))
        Variables.pIE = CDec(CDbl(a(5)))
        Variables.pIP = CDec(CDbl(a(6)))
        Variables.pDE = CDec(CDbl(a(7)))
        Variables.pDF = CDec(CDbl(a(8)))
        Variables.pSC = CDec(CDbl(a(9)))
        Variables.pMaxSS = CDec(CDbl(a(10)))
        Variables.pMaxDes = CDec(CDbl(a(11)))
        Variables.pMaxInc = CDec(CDbl(a(12)))
        ' pBono is always set to 10000 here, whatever the file holds, and no text box is filled
        ' from it in this method.
        Variables.pBono = 10000

        ' Format with "0.0000" pads the rates to four decimals. For example, a(1) = "6.2" gives
        ' pSE 6.2 and the text "6.2000".
        tbPorcSSE.Text = Format(Variables.pSE, "0.0000")
        tbPorcSSP.Text = Format(Variables.pSP, "0.0000")
        ' Here "1.45" becomes "1.4500".
        tbPorcMedE.Text = Format(Variables.pME, "0.0000")
        tbPorcMedP.Text = Format(Variables.pMP, "0.0000")
        tbPorcIncE.Text = Format(Variables.pIE, "0.0000")
        tbPorcIncP.Text = Format(Variables.pIP, "0.0000")
        ' Format with "0.0000" always gives four decimals and no leading space, so 0.5 becomes
        ' "0.5000".
        tbPorcDesE.Text = Format(Variables.pDE, "0.0000")
        tbPorcDesF.Text = Format(Variables.pDF, "0.0000")
        tbSegChof.Text = Format(Variables.pSC, "0.0000")
        ' FormatNumber with 0 decimals rounds to a whole number and adds group separators, so
        ' 160200 shows as "160,200" under a comma-grouping culture.
        tbMaxSS.Text = FormatNumber(Variables.pMaxSS, 0)
        tbMaxDes.Text = FormatNumber(Variables.pMaxDes, 0)
        tbMaxInc.Text = FormatNumber(Variables.pMaxInc, 0)
    End Sub

    ''' <summary>
    ''' Removes rb1 to rb5 from the Tab order; rb6 keeps its own TabStop setting.
    ''' </summary>
    Private Sub ResetTabStop()
        rb1.TabStop = False
        rb2.TabStop = False
        rb3.TabStop = False
        rb4.TabStop = False
        rb5.TabStop = False
    End Sub

    ''' <summary>
    ''' Blanks the address, phone, email, employer-number, owner and date fields and both zip
    ''' combos. The percentages, maximums, contact person, position, contact phone and mPin are left
    ''' untouched.
    ''' </summary>
    Private Sub CleanScr()
        tbNomCom.Text = ""
        tbDirP1.Text = ""
        tbDirP2.Text = ""
        tbMunP.Text = ""
        tbPaisP.Text = ""
        mZipP.Text = ""
        tbDirF1.Text = ""
        tbDirF2.Text = ""
        tbMunF.Text = ""
        tbPaisF.Text = ""
        mZipF.Text = ""
        tbEmail.Text = ""
        mTelVoz.Text = ""
        tbExtVoz.Text = ""
        mTelFax.Text = ""
        mNumPat.Text = ""
        tbNumPatEst.Text = ""
        tbNumPatSch.Text = ""
        tbDueno.Text = ""
        tbDuenoTit.Text = ""
        mDuenoTel.Text = ""
        mFechaCO.Text = ""
        mFechaSO.Text = ""
        UltraCombo1.Value = Nothing
        UltraCombo2.Value = Nothing
    End Sub

    Private Sub ReadAndFill()
        Call ReadDatosSys()
        ' If answer is 255 after ReadDatosSys, nothing is filled and answer is reset to 0. TDat
        ' then keeps its previous value, so the button is not relabelled.
        If answer = 255 Then
            answer = 0
        Else
            ReadPorcientos()
            ' TDat is False for the whole fill and becomes True only after the last field is set,
            ' marking a completed load.
            TDat = False
            tbNomCom.Text = FilesDef.SysDatos.sNombrePat
            tbDirP1.Text = FilesDef.SysDatos.sDir1P
            tbDirP2.Text = FilesDef.SysDatos.sDir2P
            tbMunP.Text = FilesDef.SysDatos.sCiudadP
            tbPaisP.Text = FilesDef.SysDatos.sPaisP
            mZipP.Text = Mid(FilesDef.SysDatos.sZipP, 6)
            tbDirF1.Text = FilesDef.SysDatos.sDir1F
            tbDirF2.Text = FilesDef.SysDatos.sDir2F
            tbMunF.Text = FilesDef.SysDatos.sCiudadF
            tbPaisF.Text = FilesDef.SysDatos.sPaisF
            mZipF.Text = Mid(FilesDef.SysDatos.sZipF, 6)

            ' Each zip combo is filled from the town text just loaded and shows the stored zip's
            ' first five digits; the extension box above holds the rest.
            FillZipCodes(UltraCombo1, tbMunP.Text.Trim)
            UltraCombo1.Value = aleft(FilesDef.SysDatos.sZipP, 5)

            FillZipCodes(UltraCombo2, tbMunF.Text.Trim)
            UltraCombo2.Value = aleft(FilesDef.SysDatos.sZipF, 5)

            mNumPat.Text = FilesDef.SysDatos.sNumPatSS
            tbNumPatEst.Text = FilesDef.SysDatos.sNumPatDes
            tbNumPatSch.Text = FilesDef.SysDatos.sNumPatSch
            tbEmail.Text = FilesDef.SysDatos.sEmail
            mTelVoz.Text = FilesDef.SysDatos.sTelVoz
            tbExtVoz.Text = FilesDef.SysDatos.sTelExt
            mTelFax.Text = FilesDef.SysDatos.sTelFax
            tbPerCont.Text = FilesDef.SysDatos.sPerCont
            tbPosPer.Text = FilesDef.SysDatos.sPerPosi
            mTelPerCon.Text = FilesDef.SysDatos.sTelPCont
            mPin.Text = FilesDef.SysDatos.sPerPin
            tbDueno.Text = FilesDef.SysDatos.sDuenoNom
            tbDuenoTit.Text = FilesDef.SysDatos.sDuenoTit
            mDuenoTel.Text = FilesDef.SysDatos.sDuenoTel
            ' sTipoEnt values 1 to 6 check rb1 to rb6. Any other value checks none of them and
            ' leaves the entity-type buttons as they were.
            If FilesDef.SysDatos.sTipoEnt = 1 Then rb1.Checked = True
            If FilesDef.SysDatos.sTipoEnt = 2 Then rb2.Checked = True
            If FilesDef.SysDatos.sTipoEnt = 3 Then rb3.Checked = True
            If FilesDef.SysDatos.sTipoEnt = 4 Then rb4.Checked = True
            If FilesDef.SysDatos.sTipoEnt = 5 Then rb5.Checked = True
            If FilesDef.SysDatos.sTipoEnt = 6 Then rb6.Checked = True
            ' The operating start and end dates go straight into masked boxes, so the stored text
            ' must fit their masks.
            mFechaCO.Text = FilesDef.SysDatos.sComOper
            mFechaSO.Text = FilesDef.SysDatos.sFinOper
            TDat = True
        End If
    End Sub
End Class
