Imports System.Data.SqlClient
Imports System.IO
Imports Gnostice.PDFOne
Imports nsoftware.InQB
Imports MySqlConnector
Imports ConvertUtility

Partial Module PrintForms
    ''' <summary>
    ''' The open company's connection string, asked of Database on every use (the company can change).
    ''' </summary>
    Private ReadOnly Property ConnString As String
        Get
            Return Database.GetMariaDBConnString()
        End Get
    End Property
    Public reader2 As MySqlDataReader = Nothing
    Public reader3 As MySqlDataReader = Nothing
    Dim rd As MySqlDataReader
    Dim Yai As Boolean = False
    Dim reader As MySqlDataReader
    Public CkFont As Font
    Public ComproFont As Font
    Public CkPitch As String
    Public FontDef As Font
    ''' <summary>
    ''' Cancel flag for PrintComprobanteLive: cleared when the run starts and checked after every
    ''' DoEvents call, where a true value throws OperationCanceledException to stop the batch.
    ''' </summary>
    Private flagg As Boolean
    Dim vcl(18), vcr(18) As Decimal
    Dim PCo As Byte
    Dim v, Fdr, cod As String
    ''' <summary>
    ''' Record buffer that FileGet fills from CkPreview.nmpr; each record gives a field name, a left
    ''' and top position and the section number the field belongs to.
    ''' </summary>
    Dim ckdatos As CkFileS
    Dim Ln, TSema As Integer
    Dim b2 As String
    Dim Mes, Dia As Integer
    Dim Em1, Em2, Em3, Em4, ESs, ELi, tr1, tr2, PerID As String
    Dim CancelNow, Pas As Boolean
    ''' <summary>
    ''' Prints one paycheck for the employee whose code is typed on the Nominas form. It places
    ''' every CkConf field onto the page drawn from the unzipped template.
    ''' </summary>
    Public Sub PrintCkOneTime()
        Dim EstaCa, ecX, ecY As Integer
        ' Every print routine starts the same way: unzip the template PDF, point FileToSave at its
        ' copy under AimPr, and stop with a missing-file message when answer is 255.
        Variables.FileToOpen = "NoBorrar.pdf"
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' The first pass reads only the first CkConf row, which must be the "pos@" layout row; if
        ' that row holds another name, all three section offsets stay 0.
        Dim myConnection2 As New MySqlConnection(ConnString)
        Dim myCommand2 As MySqlCommand = myConnection2.CreateCommand
        myCommand2.CommandText = "SELECT * FROM CkConf"
        myConnection2.Open()
        reader = myCommand2.ExecuteReader()
        reader.Read()
        Try
            If reader("cksNomCampo") = "pos@" Then
                ' cksTPos on the layout row picks where each of the three sections sits. For
                ' example, with "2", section 1 gets 260, section 2 gets 0 and section 3 gets 520.
                If reader("cksTPos") = "1" Then
                    ecY = 0
                    ecX = 260
                    EstaCa = 520
                End If
                If reader("cksTPos") = "2" Then
                    ecY = 260
                    ecX = 0
                    EstaCa = 520
                End If
                If reader("cksTPos") = "3" Then
                    ecY = 520
                    ecX = 260
                    EstaCa = 0
                End If
            End If
        Catch ex As Exception
            reader.Dispose()
            myConnection2.Close()
            Variables.MsgId = "CkConfNotDone"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End Try
        reader.Dispose()
        myConnection2.Close()
        Variables.PTy = 1
        Variables.MargL = 0 : Variables.MargR = 0 : Variables.MargT = 0 : Variables.MargB = 0
        Imprimir.InitializePDFControl()
        Imprimir.ProgressBar1.Value = 10
        Try
            ' The employee code goes into Variables.b before GetContratadoDir runs.
            Variables.b = Nominas.tbCodigo.Text

            GetContratadoDir()
            ' The same command is reopened and all rows are scanned again, including the layout
            ' row, so each field's top position can be shifted by its section offset.
            myConnection2.Open()
            myCommand2.CommandText = "SELECT * FROM CkConf"
            Dim reader1 As MySqlDataReader
            reader1 = myCommand2.ExecuteReader
            While reader1.Read
                If reader1("cksDondeVa") = 1 Then
                    ' Section 1 fields add ecY. A field at cksTPos 40 under layout "2" lands at
                    ' 300. Section 1 calls GetChequeOneTime even when the field name is blank;
                    ' sections 2 and 3 skip blank names.
                    Variables.cuy = reader1("cksTPos") + ecY
                    Variables.cux = reader1("cksLPos")
                    Variables.f = reader1("cksNomCampo")
                    Nominas.GetChequeOneTime()
                End If
                If reader1("cksDondeVa") = 2 Then
                    Variables.cuy = reader1("cksTPos") + ecX
                    Variables.cux = reader1("cksLPos")
                    Variables.f = reader1("cksNomCampo")
                    If Variables.f <> "" Then Nominas.GetChequeOneTime()
                End If
                If reader1("cksDondeVa") = 3 Then
                    Variables.cuy = reader1("cksTPos") + EstaCa
                    Variables.cux = reader1("cksLPos")
                    Variables.f = reader1("cksNomCampo")
                    If Variables.f <> "" Then Nominas.GetChequeOneTime()
                End If
            End While
            reader1.Dispose()
            myConnection2.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        Imprimir.PrintNow()
    End Sub
    ''' <summary>
    ''' Previews a sample check from CkPreview.nmpr using placeholder text instead of payroll data,
    ''' so a layout can be checked before real checks are printed.
    ''' </summary>
    Public Sub PrintPruebaCk()
        Dim EstaCa, ecX, ecY As Integer
        Variables.FileToOpen = "NoBorrar.pdf"
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' FreeFile supplies an unused file number. The file is opened with a read/write lock, so
        ' no other process can touch it until FileClose runs.
        Variables.FileInUse = FreeFile()
        Variables.FileTemp = Variables.AppDir & "CkPreview.nmpr"
        FileOpen(Variables.FileInUse, Variables.FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        Variables.cy1 = 12
        With Imprimir
            .InitializePDFControl()
            Try

                ' The first record holds the section layout only. Its tPos picks the offsets the
                ' same way cksTPos does in PrintCkOneTime, and the loop starts at the second
                ' record, so that record is never printed as a field.
                FileGet(Variables.FileInUse, ckdatos)
                If ckdatos.tPos = 1 Then
                    ecY = 0 : ecX = 260 : EstaCa = 520
                End If
                If ckdatos.tPos = 2 Then
                    ecY = 260 : ecX = 0 : EstaCa = 520
                End If
                If ckdatos.tPos = 3 Then
                    ecY = 520 : ecX = 260 : EstaCa = 0
                End If
                While Not EOF(Variables.FileInUse)
                    FileGet(Variables.FileInUse, ckdatos)
                    If ckdatos.EnQueParte = 1 Then
                        Variables.cuy = ckdatos.tPos + ecY
                    End If
                    If ckdatos.EnQueParte = 2 Then
                        Variables.cuy = ckdatos.tPos + ecX
                    End If
                    If ckdatos.EnQueParte = 3 Then
                        Variables.cuy = ckdatos.tPos + EstaCa
                    End If
                    Variables.cux = ckdatos.lPos
                    Variables.b = Trim(ckdatos.nCampo)
                    ' The amount-in-words placeholder is swapped for a long sample sentence so the
                    ' preview shows whether the widest amount fits.
                    If Variables.b = "Cantidad Alfabética" Then Variables.b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    ' The address placeholder becomes three lines spaced cy1 (12) apart. A field
                    ' at top 100 prints lines at 100, 112 and 124.
                    If Variables.b = "DireccionToda" Then
                        Variables.b = "Dirección Línea 1" : .PrintText()
                        Variables.cuy = Variables.cuy + Variables.cy1 : Variables.b = "Dirección Línea 2" : .PrintText()
                        Variables.cuy = Variables.cuy + Variables.cy1 : Variables.b = "Ciudad   País     00000-0000" : .PrintText()
                    Else
                        .PrintText()
                    End If
5:
                End While
                FileClose(Variables.FileInUse)
            Catch ex As Exception
                FileClose(Variables.FileInUse)
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            End Try
            .PrintNow()
        End With
        Imprimir.Close() : Imprimir.Dispose()
    End Sub
    ''' <summary>
    ''' Previews sample pay stubs from the same CkPreview.nmpr file. Here every record, the first
    ''' one included, is a field, and no section offsets are applied.
    ''' </summary>
    Public Sub PrintPruebaCompro()
        Variables.FileToOpen = "NoBorrar.pdf"
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Variables.FileInUse = FreeFile()
        Variables.FileTemp = Variables.AppDir & "CkPreview.nmpr"
        FileOpen(Variables.FileInUse, Variables.FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        Variables.cy1 = 12
        With Imprimir
            .InitializePDFControl()
            Imprimir.ProgressBar1.Value = 10
            Try
                While Not EOF(Variables.FileInUse)
                    FileGet(Variables.FileInUse, ckdatos)
                    Variables.cux = ckdatos.lPos
                    Variables.cuy = ckdatos.tPos
                    Variables.b = Trim(ckdatos.nCampo)
                    If Variables.b = "Cantidad Alfabética" Then Variables.b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    If Variables.b = "DireccionToda" Then
                        Variables.b = "Dirección Línea 1" : .PrintText()
                        Variables.cuy = Variables.cuy + Variables.cy1 : Variables.b = "Dirección Línea 2" : .PrintText()
                        Variables.cuy = Variables.cuy + Variables.cy1 : Variables.b = "Ciudad   País     00000-0000" : .PrintText()
                    Else
                        ' Each ordinary field prints three times, at tPos, tPos+260 and tPos+520,
                        ' filling three stub slots on the page. Clearing b afterwards keeps stale
                        ' text out of the next record.
                        .PrintText() : Variables.cuy = Variables.cuy + 260 : .PrintText() : Variables.cuy = Variables.cuy + 260 : .PrintText()
                        Variables.b = ""
                    End If
5:
                End While
                FileClose(Variables.FileInUse)
            Catch ex As Exception
                FileClose(Variables.FileInUse)
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            End Try
            .PrintNow()
        End With
    End Sub
    ''' <summary>
    ''' Batch-prints pay stubs for every pID in CkCompTPrn for the payroll date in valor8. It places
    ''' the ComprobanteConf fields for each employee and appends template pages as slots fill. It
    ''' supports cancel through flagg and an optional delay between stubs.
    ''' </summary>
    Public Sub PrintComprobanteLive()
        flagg = False
        ' answer is cleared first, so a 255 seen after the unzip was set after this point. An
        ' empty print list exits with answer still 0.
        Variables.answer = 0
        If Variables.CkCompTPrn.Count = 0 Then Exit Sub
        Dim PzDf, PrnC As Integer : PzDf = 0 : PrnC = 0
        Variables.FileToOpen = "NoBorrar.pdf"
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Dim Cn As New MySqlConnection(Database.GetMariaDBConnString())
        Dim CCTable As New DataTable

        Variables.PTy = 1
        Variables.MargL = 0 : Variables.MargR = 0 : Variables.MargT = 0 : Variables.MargB = 0
        ' i5 counts down from the last index and reaches -1 on the final pID, which lets the loop
        ' leave before appending a trailing page.
        Variables.i5 = Variables.CkCompTPrn.Count - 1
        ' The year is the first four characters of valor8 and is kept in AnoInUse.
        Variables.AnoInUse = Microsoft.VisualBasic.Left(Variables.valor8, 4)
        Imprimir.InitializePDFControl()
        Imprimir.ProgressBar1.Minimum = 0
        Imprimir.ProgressBar1.Maximum = Variables.CkCompTPrn.Count - 1
        Try
            ' Load comprobante configuration into DataTable
            Using cmd As New MySqlCommand("SELECT * FROM ComprobanteConf", Cn)
                Cn.Open()
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    CCTable.Load(rdr)
                End Using
                Cn.Close()
            End Using

            ' If we have no configuration rows then there's nothing to print
            If CCTable.Rows.Count = 0 Then Throw New Exception("No hay configuración de comprobantes.")

            ' The YTD cache is cleared and rebuilt for this run and cleared again in Finally, so
            ' no cached data outlives the batch.
            NomProcess.CacheYTDCheques = Nothing
            CargarCacheYTDCheques()

            ' Build a dictionary of employee address data for quick location while printing
            Dim empDict As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)
            Dim empTable As New DataTable
            Using empConn As New MySqlConnection(Database.GetMariaDBConnString())
                empConn.Open()
                Using empCmd As New MySqlCommand("SELECT Codigo, Dire1, Dire2, Ciudad, Pais, ZipCode, SegSoc, ComDFij1, ComDFij2, ComDFij3, Email FROM Empleados WHERE Codigo IN (SELECT CodigoNM FROM Nominas WHERE FechaNm=@Fecha)", empConn)
                    empCmd.Parameters.AddWithValue("@Fecha", Variables.valor8)
                    Using empRdr = empCmd.ExecuteReader()
                        empTable.Load(empRdr)
                    End Using
                End Using
            End Using
            For Each row As DataRow In empTable.Rows
                Dim key = row("Codigo").ToString()
                If Not empDict.ContainsKey(key) Then
                    empDict.Add(key, row)
                End If
            Next
            For Variables.i = 0 To Variables.CkCompTPrn.Count - 1
                Application.DoEvents()
                If flagg = True Then
                    Throw New OperationCanceledException()
                End If
                Variables.b = Variables.CkCompTPrn.Item(Variables.i)
                Variables.sqlx = "SELECT * FROM Nominas WHERE FechaNm=@Fecha AND pID=@pID"

                ' Cn is reused for every query and opened and closed around each one. Every open
                ' must be matched by a close, or the next Open call would run on a connection that
                ' is already open.
                Using cmd As New MySqlCommand(Variables.sqlx, Cn)
                    cmd.Parameters.AddWithValue("@Fecha", Variables.valor8)
                    cmd.Parameters.AddWithValue("@pID", Variables.b)
                    Cn.Open()
                    Using rdr = cmd.ExecuteReader()
                        DatosNominaCheque = New DataTable
                        DatosNominaCheque.Load(rdr)
                    End Using
                    Cn.Close()
                End Using

                ' A pID with no Nominas row on this date stops the whole batch rather than
                ' skipping that employee.
                If DatosNominaCheque.Rows.Count = 0 Then Throw New Exception("No encontró Nominas. pID=" + Variables.b)

                ' From here b and cod hold the employee code, not the pID. valor18 is cleared so
                ' the email stays blank unless the cached row supplies one.
                Variables.b = DatosNominaCheque.Rows(0)("CodigoNm").ToString()
                cod = Variables.b
                Yai = False
                Variables.valor18 = ""
                Dim rowCachedEmp As DataRow = Nothing
                If empDict.TryGetValue(cod, rowCachedEmp) Then
                    Variables.valor9 = rowCachedEmp("Dire1").ToString()
                    Variables.valor10 = rowCachedEmp("Dire2").ToString()
                    Variables.valor11 = rowCachedEmp("Ciudad").ToString()
                    Variables.valor12 = rowCachedEmp("Pais").ToString()
                    Variables.valor13 = ZipChange(rowCachedEmp("ZipCode").ToString)
                    Variables.valor14 = SSFormatE(rowCachedEmp("SegSoc").ToString)
                    Variables.valor15 = rowCachedEmp("ComDFij1").ToString()
                    Variables.valor16 = rowCachedEmp("ComDFij2").ToString()
                    Variables.valor17 = rowCachedEmp("ComDFij3").ToString()
                    Variables.valor18 = rowCachedEmp("Email").ToString()
                Else
                    GetContratadoDir()
                End If
                ProcessDialog.Label1.Text = cod
                ProcessDialog.Refresh()

                ' iterate this employee's comprobante rows and print
                For Each myrow As DataRow In CCTable.Rows
                    ' PrnC shifts every field down to the current stub slot on the page.
                    Variables.cuy = myrow("comTPos") + PrnC
                    Variables.cux = myrow("comLPos")
                    Variables.f = myrow("comNomCampo")
                    getTransPorEmpleadoComp()
                    Application.DoEvents()
                    If flagg = True Then
                        Throw New OperationCanceledException()
                    End If
                Next

                Variables.i5 = Variables.i5 - 1
                If Variables.i5 = -1 Then Exit For
                ' With several stubs per page, the trace runs as follows. The first stub prints at
                ' offset 0, then PrnC becomes 260 and PzDf becomes 1, so the page append is
                ' skipped. The second stub prints at 260, then PzDf reaches 2, which resets both
                ' counters to 0 and appends a page. With ComproUnoSolo set, every stub gets its
                ' own page.
                If Not Compdata.ComproUnoSolo Then
                    If PrnC = 0 Then
                        PrnC = 260
                    Else
                        If PrnC = 260 Then PrnC = 520
                    End If
115:                PzDf = PzDf + 1
                    If PzDf < 2 Then GoTo SaltaCorte
                    PzDf = 0
                    PrnC = 0
                End If
117:            CType(Imprimir.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(Variables.FileToSave, 1)
                CType(Imprimir.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(Imprimir.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
                Imprimir.ProgressBar1.PerformStep()
' An optional pause of TDelay milliseconds between stubs. It pumps events every 25 ms so the
' cancel flag stays responsive during the wait.
SaltaCorte:     If Variables.TDelay > 0 Then
                    Dim sw = Stopwatch.StartNew()
                    While sw.ElapsedMilliseconds < Variables.TDelay
                        Application.DoEvents()
                        If flagg = True Then
                            Throw New OperationCanceledException()
                        End If
                        Threading.Thread.Sleep(25)
                    End While
                End If
            Next
            Application.DoEvents()
            If flagg = True Then
                Throw New OperationCanceledException()
            End If
            ' The bar is forced to its maximum because it only advances on appended pages, not on
            ' every stub.
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            Imprimir.PrintNow()
        Catch ex1 As OperationCanceledException
            Variables.answer = 111
        Catch ex As Exception
            Variables.answer = 111
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        Finally
            NomProcess.CacheYTDCheques = Nothing
            Cn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the folder for saved stubs from the user folder, company name, year and payroll date.
    ''' If the folder already exists, the user is asked first: answer 0 empties it by deleting and
    ''' recreating it, and answer 2 sets answer to 126 and leaves. Any other answer keeps the
    ''' existing folder and its files.
    ''' </summary>
    Public Sub SetFolderComprobantes()
        Fdr = Variables.Udir & "\ComprobantesPDF\" & SysDatos.sNombrePat & "\" & Variables.AnoInUse & "\Nomina-" & Variables.valor8
        If Directory.Exists(Fdr) Then
            Variables.MsgId = "FolderSustituir"
            ErrMsgDialog.ShowDialog()
            If Variables.answer = 0 Then
                DeleteDirectory(Fdr)
                System.IO.Directory.CreateDirectory(Fdr)
            ElseIf Variables.answer = 2 Then
                Variables.answer = 126
                Exit Sub
            End If
        End If
        ' Reached when no folder existed, or when the existing one was kept or recreated. In every
        ' case the folder exists once this line runs.
        If Directory.Exists(Fdr) = False Then System.IO.Directory.CreateDirectory(Fdr)
    End Sub
End Module
