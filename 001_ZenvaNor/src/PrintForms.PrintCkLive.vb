Imports System.IO
Imports Gnostice.PDFOne
Imports MySqlConnector
Imports System.Threading

Partial Module PrintForms
#Region " Variables and Definitions "

#End Region
#Region "PrintCks"
#Region "PrintCkLive"

    ''' <summary>
    ''' Reads the CkConf layout, works out block offsets, then caches the addresses and YTD totals
    ''' for the pay date in valor8. For each selected pID it loads the Nominas row and fills valor9
    ''' to valor18. It places every configured field through getTransPorEmpleadoCk and appends a
    ''' fresh template page between checks. Check numbers are saved and the document is printed only
    ''' after the whole loop finishes.
    ''' </summary>
    Public Sub PrintCkLive()

        flagg = False
        answer = 0
        ' Starting check number, kept so valor7 can be put back if the run fails or is cancelled
        ' before the numbers are saved.
        Dim s As String = valor7
        Dim ok As Boolean = False

        ' Collects pID and check-number pairs; they are written in one batch after the loop, so a
        ' cancelled run saves none of them.
        Dim lastNumbers As New List(Of KeyValuePair(Of String, String))()
        FileToOpen = "NoBorrar.pdf"
        ' The template page is extracted before any database work; the answer check below relies
        ' on answer having been cleared at the top of the method.
        UnzipFile(AppDir & "AimPFiles\" & "ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' Vertical offsets for the three layout blocks; they stay 0 unless the first CkConf row
        ' has cksNomCampo "pos@".
        Dim T4, Tn1, Tn2 As Integer

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' One connection serves the config read and every Nominas read; it is opened and closed
        ' around each query and disposed on every exit path.
        Dim cn As New MySqlConnection(GetMariaDBConnString())
        Dim Dtcc As New DataTable()
        Dim ChqValido As Boolean

        ' --- Lee configuración ---
        Try
            Using cmd As New MySqlCommand("SELECT * FROM CkConf", cn)
                cn.Open()
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    Dtcc.Load(rdr)
                End Using
            End Using
            cn.Close()

            ' An empty table is turned into an exception so it reaches the same CkConfNotDone
            ' message as a failed query.
            If Dtcc.Rows.Count = 0 Then
                Throw New Exception("No hay configuración de cheques.")
            End If

            ' Toma la primera fila
            Dim rowConf As DataRow = Dtcc.Rows(0)

            ' --- Calcula offsets por posición ---
            If rowConf("cksNomCampo").ToString() = "pos@" Then
                ' cksTPos picks the block order. With "2", block 1 lands at 260, block 2 at 0 and
                ' block 3 at 520. Any value other than 1, 2 or 3 leaves all offsets at 0.
                If rowConf("cksTPos").ToString() = "1" Then
                    T4 = 0 : Tn1 = 260 : Tn2 = 520
                End If
                If rowConf("cksTPos").ToString() = "2" Then
                    T4 = 260 : Tn1 = 0 : Tn2 = 520
                End If
                If rowConf("cksTPos").ToString() = "3" Then
                    T4 = 520 : Tn1 = 260 : Tn2 = 0
                End If
            End If

        Catch ex As Exception
            ' Si algo sale mal no hay CkConf
            cn.Dispose()
            MsgId = "CkConfNotDone"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End Try

        ' --- Valida que sólo tengas uno en el arreglo ---
        ChqValido = (CkCompTPrn.Count = 1)

        ' --- Salir si no hay checks a escribir ---

        If CkCompTPrn.Count = 0 Then
            ' Nothing is selected, so the method returns before the PDF control is touched.
            cn.Dispose()
            Exit Sub
        End If

        ' Fixed Paramaters

        PTy = 1
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0
        ' i5 counts the pages still needed. With 3 checks it starts at 2; each printed check lowers
        ' it, and a page is appended before every printed check after the first, so none is blank.
        i5 = CkCompTPrn.Count - 1

        ' ------------------- Data and Image Control Init

        AnoInUse = Left(valor8, 4)
        Imprimir.InitializePDFControl()
        Imprimir.ProgressBar1.Minimum = 0
        Imprimir.ProgressBar1.Maximum = CkCompTPrn.Count - 1

        Try
            ' Cleared and rebuilt so the totals match this pay date; it is cleared again in
            ' Finally.
            CacheYTDCheques = Nothing
            CargarCacheYTDCheques()

            ' ==============================================================================
            '  Cache de direcciones de empleados para cheques (una sola consulta por batch)
            ' ==============================================================================
            Dim CacheDir As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)

            Dim dsDir As New DataTable()
            Using cnDir As New MySqlConnection(GetMariaDBConnString())
                cnDir.Open()
                ' A single query loads the addresses of every employee paid on this date, instead
                ' of one query per check.
                Using cmdDir As New MySqlCommand("SELECT Codigo, Dire1, Dire2, Ciudad, Pais, ZipCode, SegSoc, ComDFij1, ComDFij2, ComDFij3, Email FROM Empleados WHERE Codigo IN (SELECT CodigoNM FROM Nominas WHERE FechaNm=@Fecha)", cnDir)
                    cmdDir.Parameters.AddWithValue("@Fecha", valor8)
                    Using rdrDir As MySqlDataReader = cmdDir.ExecuteReader()
                        dsDir.Load(rdrDir)
                    End Using
                End Using
            End Using

            For Each dRowDir As DataRow In dsDir.Rows
                Dim sCode As String = dRowDir("Codigo").ToString()
                ' Keys are compared case-insensitively; if a code repeats, the first row wins.
                If Not CacheDir.ContainsKey(sCode) Then
                    CacheDir.Add(sCode, dRowDir)
                End If
            Next

            ' --- Lee sólo los seleccionados ---
            For i = 0 To CkCompTPrn.Count - 1
                ' Keeps the form responsive and gives flagg a chance to change before the next
                ' check starts.
                System.Windows.Forms.Application.DoEvents()
                If flagg = True Then Throw New OperationCanceledException()

                ' Leer registro de Nominas
                b = CkCompTPrn.Item(i) : sqlx = "SELECT * FROM Nominas WHERE FechaNm=@Fecha AND pID=@pID"
                Using cmd As New MySqlCommand(sqlx, cn)
                    cmd.Parameters.AddWithValue("@Fecha", valor8)
                    cmd.Parameters.AddWithValue("@pID", b)
                    cn.Open()
                    Using rdr As MySqlDataReader = cmd.ExecuteReader()
                        DatosNominaCheque = New DataTable()
                        DatosNominaCheque.Load(rdr)
                    End Using
                    cn.Close()
                End Using
                ' A missing row shows a message and skips the pID; no check number is consumed for
                ' it.
                If DatosNominaCheque.Rows.Count = 0 Then RenvoDor.Show("No encontró Nominas. pID=" & b, MsgBoxStyle.OkOnly, "Atención") : Continue For
                If i5 < CkCompTPrn.Count - 1 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                End If

                ' Overrides the number only in the in-memory row, so field placement prints the
                ' sequential number.
                If valor7 <> "" Then DatosNominaCheque.Rows(0)("NumeroCheque") = valor7

                b = DatosNominaCheque.Rows(0)("CodigoNm").ToString() : cod = b

                ' Leer datos de empleados
                Yai = False
                ' Email is cleared so the fallback lookup cannot carry over the previous
                ' employee's value.
                valor18 = ""
                Dim drDir As DataRow = Nothing
                ' Employees missing from the cache fall back to GetContratadoDir.
                If CacheDir.TryGetValue(cod, drDir) Then
                    valor9 = drDir("Dire1").ToString()
                    valor10 = drDir("Dire2").ToString()
                    valor11 = drDir("Ciudad").ToString()
                    valor12 = drDir("Pais").ToString()
                    valor13 = ZipChange(drDir("ZipCode").ToString())
                    valor14 = SSFormatE(drDir("SegSoc").ToString())
                    valor15 = drDir("ComDFij1").ToString()
                    valor16 = drDir("ComDFij2").ToString()
                    valor17 = drDir("ComDFij3").ToString()
                    valor18 = drDir("Email").ToString()
                Else
                    GetContratadoDir()
                End If
                ProcessDialog.Label1.Text = cod : ProcessDialog.Refresh()


                ' Each CkConf row is one field. cksDondeVa chooses the block whose offset is added
                ' to cksTPos; for example, cksTPos 40 in block 2 under position "1" gives cuy = 40
                ' + 260 = 300. Block 1 draws even when the field name is empty, and rows with
                ' other cksDondeVa values are ignored.
                For Each dr As DataRow In Dtcc.Rows
                    ' Para cada fila de CkConf:
                    If dr("cksDondeVa") = 1 Then
                        ' insertar en bloque 1 usando T4 como offset
                        cuy = dr("cksTPos") + T4
                        cux = dr("cksLPos")
                        f = dr("cksNomCampo")
                        getTransPorEmpleadoCk()
                    End If
                    If dr("cksDondeVa") = 2 Then
                        cuy = dr("cksTPos") + Tn1
                        cux = dr("cksLPos")
                        f = dr("cksNomCampo")
                        If f <> "" Then getTransPorEmpleadoCk()
                    End If

                    If dr("cksDondeVa") = 3 Then
                        cuy = dr("cksTPos") + Tn2
                        cux = dr("cksLPos")
                        f = dr("cksNomCampo")
                        If f <> "" Then getTransPorEmpleadoCk()
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    If flagg = True Then Throw New OperationCanceledException()
                Next

                If valor7 <> "" Then
                    ' Agregar a la lista: pID y número de cheque usado
                    Dim pIDStr As String = DatosNominaCheque.Rows(0)("pID").ToString()
                    lastNumbers.Add(New KeyValuePair(Of String, String)(pIDStr, valor7))
                    ' Advances to the next number; for example, "1050" becomes 1051 through Val
                    ' and is stored back into valor7.
                    valor7 = Val(valor7) + 1
                End If
                ' With exactly one pID selected, the loop ends here, skipping the progress step.
                If ChqValido = True Then Exit For

                i5 = i5 - 1
                Imprimir.ProgressBar1.PerformStep()
                ' Optional pause between checks, slept in 25 ms slices so the UI still pumps and
                ' cancellation still works.
                If TDelay > 0 Then
                    Dim sw = Stopwatch.StartNew()
                    While sw.ElapsedMilliseconds < TDelay
                        System.Windows.Forms.Application.DoEvents()
                        If flagg = True Then Throw New OperationCanceledException()
                        Thread.Sleep(25)
                    End While
                End If

            Next

            System.Windows.Forms.Application.DoEvents()
            If flagg = True Then
                Throw New OperationCanceledException()
            End If
            ' ---- Guarda todos los cheques asignados al final usando una sola transacción ----
            GuardarNumerosChequesLote(lastNumbers)
            ' From here on the numbers are saved, so a later failure such as in PrintNow does not
            ' roll valor7 back.
            ok = True
            ' valor7 now holds the next unused number; after printing 1050 and 1051 it is 1052.
            ' CkUltImp is raised only, never lowered.
            If Val(valor7) > Val(Compdata.CkUltImp) Then
                Compdata.CkUltImp = Val(valor7)
                CompdataXmlSaveNormal()
            End If
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            Imprimir.PrintNow()

        Catch ex As OperationCanceledException
            ' Cancellation before saving restores the starting number and exits silently.
            If ok = False Then valor7 = s
            answer = 111 : Exit Sub
        Catch ex As Exception
            If ok = False Then valor7 = s
            answer = 111 : RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        Finally
            CacheYTDCheques = Nothing
            cn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Builds CacheYTDCheques: per-employee sums of pay, hours and deductions from the start of
    ''' AnoInUse to valor8 inclusive, keyed case-insensitively by CodigoNM. AnoInUse must already
    ''' hold the first four characters of valor8. The BETWEEN range compares that year with "0101"
    ''' appended against FechaNm.
    ''' </summary>
    Private Sub CargarCacheYTDCheques()

        ' ==============================================================================
        '  Cache YTD para cheques
        '  Rango: desde Inicio de Año hasta Fecha de Nómina (valor8) INCLUSIVE.
        '  Lógica: Sumatoria de Pagos y Deducciones.
        ' ==============================================================================

        Dim sqlTotalesYTD As String =
        "SELECT CodigoNM, " &
        "SUM(TotalSalario + SueldosSem + SueldoBSem + SueldoQui + SueldoMen + Vacaciones + Enfermedad + Maternidad + BonoNavidad) AS TPagos, " &
        "SUM(HrsSencillas0 + HrsSencillas1) AS THSenc, " &
        "SUM(HrsTMedio0 + HrsTMedio1) AS THMed, " &
        "SUM(HrsDobles0 + HrsDobles1) AS THDob, " &
        "SUM(PagoTrib1 + PagoTrib2 + PagoTrib3) AS TPagTr, " &
        "SUM(Propinas) AS TProp, " &
        "SUM(AhorraDupDin) AS TADup, " &
        "SUM(CubSaludPat) AS TCSal, " &
        "SUM(Donativos) AS TDon, " &
        "SUM(DedSegSoc + DedMedicare) AS TSS, " &
        "SUM(DedIncTax) AS TInTx, " &
        "SUM(DedIncapac) AS TIncap, " &
        "SUM(DedSegChof) AS TSChof, " &
        "SUM(FondoRetiro) AS TFonRet, " &
        "SUM(DedAdic1 + DedAdic2 + DedAdic3 + Prestamo1 + Prestamo2) AS TDAd, " &
        "SUM(PagoNoTrib1 + PagoNoTrib2) AS TPNT, " &
        "SUM(DedFija1 + DedFija2 + DedFija3) AS TDFij, " &
        "SUM(TotalNeto) AS TNeto " &
        "FROM Nominas " &
        "WHERE FechaNm BETWEEN @Inicio AND @Fin " &   ' rango YTD
        "GROUP BY CodigoNM"

        Dim dictYTD As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)

        Using cnYTD As New MySqlConnection(GetMariaDBConnString())
            cnYTD.Open()
            Using cmdYTD As New MySqlCommand(sqlTotalesYTD, cnYTD)
                ' Rango: Inicio del Año hasta FechaNm actual de la nómina
                cmdYTD.Parameters.AddWithValue("@Inicio", AnoInUse & "0101")
                cmdYTD.Parameters.AddWithValue("@Fin", valor8)

                Dim dtYTD As New DataTable()
                Using rdrYTD As MySqlDataReader = cmdYTD.ExecuteReader()
                    dtYTD.Load(rdrYTD)
                End Using

                For Each row As DataRow In dtYTD.Rows
                    Dim sCode As String = row("CodigoNM").ToString()
                    If Not dictYTD.ContainsKey(sCode) Then
                        dictYTD.Add(sCode, row)
                    End If
                Next
            End Using
        End Using

        ' Assigned only after a complete load; if the query fails, the cache stays Nothing.
        CacheYTDCheques = dictYTD


    End Sub

#End Region


    ''' <summary>
    ''' Prepares the per-payroll folder. If it already exists, a dialog asks: answer 0 deletes and
    ''' recreates it, and answer 2 sets answer to 126 and returns. Any other answer keeps the
    ''' existing folder and its files.
    ''' </summary>
    Public Sub SetFolderCheques()

        Fdr = Udir & "\ChequesPDF\" & SysDatos.sNombrePat & "\" & AnoInUse & "\Nomina-" & valor8
        If Directory.Exists(Fdr) Then
            ' if it already exists.
            MsgId = "FolderSustituir"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                DeleteDirectory(Fdr)
                Directory.CreateDirectory(Fdr)
            ElseIf answer = 2 Then
                answer = 126
                Exit Sub
            End If
        End If

        ' Covers the first run for this pay date and the case where deletion left no folder.
        If Not Directory.Exists(Fdr) Then
            Directory.CreateDirectory(Fdr)
        End If

    End Sub

#End Region


End Module
