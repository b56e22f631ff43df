Imports MySqlConnector

Partial Public Class ContribucionesFondo
    Inherits Form

    Private Sub FondoInsert()

        SetParamVariable()
        Try


            sql = "INSERT INTO Fondo (" &
                "Ano, FonOfic, FonDir, FonMun, FonPais, FonZip, NumPoliza, TipoPat, " &
                "NumCont, CantPla, CantRem, DismNom1, DismNom2, DismNom3, DismNom4, " &
                "CanVehi, CanChof, NomPagad, NatNeg, LocPri01, LocPri02, LocPri03, " &
                "LocPri04, LocPri05, LocPri06, LocPri07, LocPri08, LocPri09, LocPri10, " &
                "TelPri01, TelPri02, TelPri03, TelPri04, TelPri05, TelPri06, TelPri07, " &
                "TelPri08, TelPri09, TelPri10, DirPri01,DirPri02,DirPri03,DirPri04,DirPri05,DirPri06,DirPri07,DirPri08,DirPri09,DirPri10," &
                "MunPri01, MunPri02, MunPri03, MunPri04, MunPri05, " &
                "MunPri06, MunPri07, MunPri08, MunPri09, MunPri10, PaiPri01, PaiPri02, " &
                "PaiPri03, PaiPri04, PaiPri05, PaiPri06, PaiPri07, PaiPri08, PaiPri09, " &
                "PaiPri10, ZipPri01, ZipPri02, ZipPri03, ZipPri04, ZipPri05, ZipPri06, " &
                "ZipPri07, ZipPri08, ZipPri09, ZipPri10, FinLoca1, FinLoca2, FinLoca3, " &
                "FinCuer1, FinCuer2, FinCuer3, FinCult1, FinCult2, FinCult3, FinNom1, " &
                "FinNom2, FinNom3, OfiNom1,OfiNom2,OfiNom3,OfiNom4,OfiNom5,OfiPue1,OfiPue2,OfiPue3,OfiPue4,OfiPue5,OfiCla1,OfiCla2,OfiCla3,OfiCla4,OfiCla5,OfiGru1,OfiGru2,OfiGru3,OfiGru4,OfiGru5,OfcNom1,OfcNom2,OfcNom3,OfcNom4,OfcNom5," &
                "VenCla1, VenCla2, VenCla3, VenCla4, VenCla5, VenFec1, VenFec2, " &
                "VenFec3, VenFec4, VenFec5, VenDuen1, VenDuen2, VenDuen3, VenDuen4, " &
                "VenDuen5, LibroNom, LibroDir, LibroMun, LibroPai, LibroZip, LibroTel, LibroFax) VALUES " &
                 "(@v0, @v1, @v2, @v3, @v4, @v5, @v6, @v7, " &
                 "@v8, @v9, @v10, @v11, @v12, @v13, @v14, @v15, @v16, @v17, @v18, @v19, @v20, " &
                 "@v21, @v22, @v23, @v24, @v25, @v26, @v27, @v28, @v29, " &
                 "@v30, @v31, @v32, @v33, @v34, @v35, @v36, @v37, @v38, @v39, @v40, @v41, @v42, @v43, @v44, @v45, @v46, @v47, @v48, @v49, " &
                 "@v50, @v51, @v52, @v53, @v54, @v55, @v56, @v57, @v58, " &
                 "@v59, @v60, @v61, @v62, @v63, @v64, @v65, @v66, @v67, " &
                 "@v68, @v69, @v70, @v71, @v72, @v73, @v74, @v75, @v76, " &
                 "@v77, @v78, @v79, @v80, @v81, @v82, @v83, @v84, @v85, " &
                 "@v86, @v87, @v88, @v89, @v90, @v91, @v92, @v93, @v94, " &
                 "@v95, @v96, @v97, @v98, @v99, @v100, @v101, @v102, @v103, " &
                 "@v104, @v105, @v106, @v107, @v108, @v109, @v110, @v111, @v112, " &
                 "@v113, @v114, @v115, @v116, @v117, @v118, @v119, @v120, @v121, " &
                 "@v122, @v123, @v124, @v125, @v126, @v127, @v128, @v129, @v130, " &
                 "@v131, @v132, @v133, @v134, @v135, @v136, @v137)"
        ' The connection is opened inside the Try, so open and execute errors both reach the same
        ' handler.
        Using tn As New MySqlConnection(ConnString)
            tn.Open()
            Dim command As MySqlCommand = New MySqlCommand(sql, tn)
            ' 0 To 137 is inclusive, giving 138 parameters for the 138 columns; adding a column
            ' means widening this bound, the VALUES list and vlr together.
            For i As Integer = 0 To 137
                ' Only index 21 goes through Val and back to text, so its stored value is always a
                ' number string: "12abc" becomes "12" and "abc" becomes "0".
                If i = 21 Then
                    command.Parameters.AddWithValue("@v" & i, CStr(Val(vlr(i))))
                Else
                    ' Nothing entries are sent as empty strings instead of Nothing.
                    command.Parameters.AddWithValue("@v" & i, If(vlr(i), ""))
                End If
            Next
            ' Exactly one row is inserted per call; nothing here checks whether a row for the same
            ' year already exists.
            command.ExecuteNonQuery()
            tn.Close()
        End Using
        Catch ex As Exception
            RenvoDor.Show("SaveDatosFondo:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 92
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose Ano equals AnoAUsar with vlr(0) to vlr(137), in the
    ''' same order as FondoInsert. It reports failure the same way, with answer set to 92.
    ''' </summary>
    Private Sub FondoUpdate()

        SetParamVariable()
        Try


            ' Ano is also set, from @v0, while the row is found through @ano, so the stored year
            ' changes if vlr(0) differs from AnoAUsar.
            sql = "UPDATE Fondo SET " &
            "Ano=@v0, FonOfic=@v1, FonDir=@v2, FonMun=@v3, FonPais=@v4, " &
            "FonZip=@v5, NumPoliza=@v6, TipoPat=@v7, NumCont=@v8, CantPla=@v9, " &
            "CantRem=@v10, DismNom1=@v11, DismNom2=@v12, DismNom3=@v13, DismNom4=@v14, " &
            "CanVehi=@v15, CanChof=@v16, NomPagad=@v17, NatNeg=@v18, LocPri01=@v19, " &
            "LocPri02=@v20, LocPri03=@v21, LocPri04=@v22, LocPri05=@v23, LocPri06=@v24, " &
            "LocPri07=@v25, LocPri08=@v26, LocPri09=@v27, LocPri10=@v28, TelPri01=@v29, " &
            "TelPri02=@v30, TelPri03=@v31, TelPri04=@v32, TelPri05=@v33, TelPri06=@v34, " &
            "TelPri07=@v35, TelPri08=@v36, TelPri09=@v37, TelPri10=@v38, " &
            "DirPri01=@v39, DirPri02=@v40, DirPri03=@v41, DirPri04=@v42, DirPri05=@v43, DirPri06=@v44, DirPri07=@v45, DirPri08=@v46, DirPri09=@v47, DirPri10=@v48, " &
            "MunPri01=@v49, MunPri02=@v50, MunPri03=@v51, MunPri04=@v52, MunPri05=@v53, " &
            "MunPri06=@v54, MunPri07=@v55, MunPri08=@v56, MunPri09=@v57, MunPri10=@v58, " &
            "PaiPri01=@v59, PaiPri02=@v60, PaiPri03=@v61, PaiPri04=@v62, PaiPri05=@v63, " &
            "PaiPri06=@v64, PaiPri07=@v65, PaiPri08=@v66, PaiPri09=@v67, PaiPri10=@v68, " &
            "ZipPri01=@v69, ZipPri02=@v70, ZipPri03=@v71, ZipPri04=@v72, ZipPri05=@v73, " &
            "ZipPri06=@v74, ZipPri07=@v75, ZipPri08=@v76, ZipPri09=@v77, ZipPri10=@v78, " &
            "FinLoca1=@v79, FinLoca2=@v80, FinLoca3=@v81, FinCuer1=@v82, FinCuer2=@v83, " &
            "FinCuer3=@v84, FinCult1=@v85, FinCult2=@v86, FinCult3=@v87, FinNom1=@v88, " &
            "FinNom2=@v89, FinNom3=@v90, " &
           "OfiNom1=@v91, OfiNom2=@v92, OfiNom3=@v93, OfiNom4=@v94, OfiNom5=@v95, OfiPue1=@v96, OfiPue2=@v97, OfiPue3=@v98, OfiPue4=@v99, OfiPue5=@v100, OfiCla1=@v101, OfiCla2=@v102, OfiCla3=@v103, OfiCla4=@v104, OfiCla5=@v105, OfiGru1=@v106, OfiGru2=@v107, OfiGru3=@v108, OfiGru4=@v109, OfiGru5=@v110, " &
           "OfcNom1=@v111, OfcNom2=@v112, OfcNom3=@v113, OfcNom4=@v114, OfcNom5=@v115, " &
           "VenCla1=@v116, VenCla2=@v117, VenCla3=@v118, VenCla4=@v119, VenCla5=@v120, VenFec1=@v121, VenFec2=@v122, VenFec3=@v123, VenFec4=@v124, VenFec5=@v125, VenDuen1=@v126, VenDuen2=@v127, VenDuen3=@v128, VenDuen4=@v129, VenDuen5=@v130, LibroNom=@v131, LibroDir=@v132, LibroMun=@v133, LibroPai=@v134, LibroZip=@v135, LibroTel=@v136, LibroFax=@v137 " &
              "WHERE ANO=@ano"

        Using tn As New MySqlConnection(ConnString)
        tn.Open()
        Dim command As MySqlCommand = New MySqlCommand(sql, tn)
        For i As Integer = 0 To 137
            ' Unlike the insert, index 21 is sent as is, with no Val conversion.
            command.Parameters.AddWithValue("@v" & i, If(vlr(i), ""))
        Next
        ' @ano is the selecting year; if no row matches it, the statement changes nothing and
        ' raises no error.
        command.Parameters.AddWithValue("@ano", If(AnoAUsar, ""))
        command.ExecuteNonQuery()
        tn.Close()
        End Using
        Catch ex As Exception
            RenvoDor.Show("SaveDatosFondo:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 92
        End Try

    End Sub

    ''' <summary>
    ''' Fills the form from the report of the year before the selected one, then saves it under the
    ''' selected year.
    ''' </summary>
    Private Sub CopiarPlanillaPrevia()
        ' The combo text is converted implicitly, so "2024" gives 2023; non-numeric text throws
        ' here.
        AnoAUsar = ComboBox1.Text - 1

        ' GetFondoData reads with AnoAUsar still holding the earlier year.
        GetFondoData()

        ' AnoAUsar must be restored before saving, or UpdateOrCreateProcess would act on the
        ' earlier year's row.
        AnoAUsar = ComboBox1.Text
        UpdateOrCreateProcess()

    End Sub

    ''' <summary>
    ''' Checks the ten unit lines strictly, stopping at the first bad one with a dialog and answer
    ''' 255. Missing header data only sets a flag in vls(0) to vls(4) and leaves answer at 0.
    ''' </summary>
    Private Sub VerifyComplete()
        ' The flags are cleared first so marks from an earlier check don't carry over.
        answer = 0
        ValCalT1 = 0
        vls(0) = ""
        vls(1) = ""
        vls(2) = ""
        vls(3) = ""
        vls(4) = ""

        'Patrono Local
        'debe incluir Unidades, Clave, Grupo y Clas,
        MsgId = "FaltaInfoUnaLineaFondo"
        ' A line counts as used when either of its two unit fields is above zero; a used line
        ' needs a nonzero key, a nonzero group and a classification. For example, un03 = 5 with
        ' unGrupo03 = 0 jumps to salida with MsgId still "FaltaInfoUnaLineaFondo".
        valcal = un01.Value + un11.Value
        ValCalT1 = ValCalT1 + valcal
        ' VB's Or evaluates all three tests; that is harmless here because none has side effects.
        If valcal > 0 Then If unClave01.Value = 0 Or unGrupo01.Value = 0 Or Clasif01.Text = "" Then GoTo salida
        valcal = un02.Value + un12.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave02.Value = 0 Or unGrupo02.Value = 0 Or Clasif02.Text = "" Then GoTo salida
        valcal = un03.Value + un13.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave03.Value = 0 Or unGrupo03.Value = 0 Or Clasif03.Text = "" Then GoTo salida
        valcal = un04.Value + un14.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave04.Value = 0 Or unGrupo04.Value = 0 Or Clasif04.Text = "" Then GoTo salida
        valcal = un05.Value + un15.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave05.Value = 0 Or unGrupo05.Value = 0 Or Clasif05.Text = "" Then GoTo salida
        valcal = un06.Value + un16.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave06.Value = 0 Or unGrupo06.Value = 0 Or Clasif06.Text = "" Then GoTo salida
        valcal = un07.Value + un17.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave07.Value = 0 Or unGrupo07.Value = 0 Or Clasif07.Text = "" Then GoTo salida
        valcal = un08.Value + un18.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave08.Value = 0 Or unGrupo08.Value = 0 Or Clasif08.Text = "" Then GoTo salida
        valcal = un09.Value + un19.Value
        ValCalT1 = ValCalT1 + valcal
        If valcal > 0 Then If unClave09.Value = 0 Or unGrupo09.Value = 0 Or Clasif09.Text = "" Then GoTo salida
        valcal = un10.Value + un20.Value
        ValCalT1 = ValCalT1 + valcal
        ' ValCalT1 now holds the units from all ten lines.
        If valcal > 0 Then If unClave10.Value = 0 Or unGrupo10.Value = 0 Or Clasif10.Text = "" Then GoTo salida

        'debe haber incluido al menos 1 unidad
        If ValCalT1 = 0 Then
            ' Reached only when every line passed but no units were entered at all.
            MsgId = "DebeRecal"
            GoTo salida
        End If
        ' From here on, failures no longer stop the check; they only mark vls entries.
        b = mNumPol.Text
            ' A policy number shorter than 10 characters is flagged, so "123456789" sets vls(0),
            ' and so is one whose Val is -1.
            If Val(b) = -1 Or Len(b) < 10 Then
                vls(0) = "x"
            answer = 0
        End If
        If tbTipo.Text = "" Then
            vls(1) = "x"
            answer = 0
        End If
        ' un23 and un24 must each be at least 1; a zero or negative count marks vls(2) or vls(3).
        b = un23.Value
            If b < 1 Then
                vls(2) = "x"
                answer = 0
            End If
            b = un24.Value
            If b < 1 Then
                vls(3) = "x"
                answer = 0
            End If
            ' All five address fields are required; one blank field marks vls(4).
            If tbDir.Text = "" Or tbFonOfic.Text = "" Or tbMunP.Text = "" Or tbPaisP.Text = "" Or mZipP.Text = "" Then
                vls(4) = "x"
                answer = 0
            End If
        ' Leaves with answer 0 even when some vls flags were set.
        Exit Sub

' Every hard failure jumps here; MsgId picks the text ErrMsgDialog shows.
salida:
        ErrMsgDialog.ShowDialog()
        answer = 255
        ' Focus goes back to Panel1 so the user can correct the form.
        Panel1.Focus()
    End Sub


    ''' <summary>
    ''' Prints the ListBox1 entries, each a name and a code separated by "|", as a two-column list
    ''' on a page built from a PDF template.
    ''' </summary>
    Private Sub PrintListaSinClasificacion()

        ' An empty list prints nothing and shows no message.
        If ListBox1.Items.Count = 0 Then Exit Sub

        'Ubicar el archivo con las coordenadas
        FileToOpen = "NoBorrar.pdf"
        ' Extracts the template PDF from the ImpEsp.dll archive; the output path is then built
        ' from the same file name.
        FilesDef.UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        'El archivo no existe en el subdirectorio
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        'Ya el archivo existe, proceder a escribir en él
        Imprimir.InitializePDFControl()

        'El título
        cuy = 35
        ' Imprimir.PrintText2 draws the text in b at cux and cuy, so those three must be set
        ' before each call.
        cux = 25
        b = "Empleados que están incluidos y requieren clasificación"
        Imprimir.PrintText2()

        'El single header, center aligned
        cuy = 55
        cux = 25
        b = "Nombre Completo"
        Imprimir.PrintText2()
        ' The code column starts at x 180, the names at x 25.
        cux = 180
        b = "Código"
        Imprimir.PrintText2()

        ' Rows start at y 70 and move down 12 each, so the third row lands at 70 + 24 = 94.
        cy1 = 12 : cuy = 70

        For Each lb As Object In ListBox1.Items
            ' Only the first two parts are printed; any text after a second "|" is dropped.
            Dim a() As String = lb.ToString.Split("|")
            ' An entry without a "|" is skipped, and cuy does not advance, so no blank row is
            ' left.
            If a.Length < 2 Then Continue For
            cux = 25 : b = Trim(a(0))
            Imprimir.PrintText2()
            cux = 180 : b = Trim(a(1))
            Imprimir.PrintText2()
            cuy += cy1
        Next

        ' The progress bar is filled before PrintNow, so it shows complete when output starts.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()

   End Sub


End Class
