Imports MySqlConnector

Public Class NominasPagoDir
    ''' <summary>
    ''' Every database routine opens its own connection from this string, so an update can run on
    ''' one connection while a reader on another is still open.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString
    ''' <summary>
    ''' Shared reader used by ReadFechaLastPagos, ShowFechas and both file writers; getBancoInfo
    ''' declares its own local reader instead.
    ''' </summary>
    Dim rd As MySqlDataReader
    Dim bba As Integer
    Dim dataTable As New DataTable("Pago Directo")
    Dim dataTable2 As New DataTable("Detalle")
    Dim Departamento As String
    Dim Proyecto As String
    Dim Categoria As String
    Dim FChange2 As Boolean
    ''' <summary>
    ''' Bank data read from SysData: vlr(0) is the bank name, vlr(1) the route number with a leading
    ''' 0 added on read and on save, and vlr(2) the client ID. An empty vlr(0) opens the bank-data
    ''' panel before any file is made.
    ''' </summary>
    Dim vlr(3) As String
    Dim FecEfectividad As String
    Dim FecCreacion As String
    Dim Hor As String
    Dim dc As String
    Dim pv As String
    ''' <summary>
    ''' Folder that holds the file just created; it is shown to the user once writing ends.
    ''' </summary>
    Dim FDer As String
    Dim Sse As String
    Dim Ned As String
    ''' <summary>
    ''' Running count of detail lines. After the details it is raised to the total line count, which
    ''' drives the padding to a multiple of ten lines.
    ''' </summary>
    Dim Counter As Integer
    Dim CountS As String
    ''' <summary>
    ''' Adds Val(vlr(1)) once per detail line; the sum is written zero-padded to ten digits in both
    ''' control lines.
    ''' </summary>
    Dim STDi As Long
    Dim STDig As String
    ''' <summary>
    ''' Running total of TotalNeto over the detail lines. It is kept as a String, so each addition
    ''' goes through VB numeric conversion.
    ''' </summary>
    Dim DNeto As String
    Dim DNetoT As String
    Dim cNumPatronal As String
    Dim TotCter As String
    Dim posPunto As String
    Dim Modo As Byte
    Dim Pag As Integer
    Dim CounterT As Integer
    Dim CounterT2 As Integer
    Dim SpQ As Integer
    ''' <summary>
    ''' File number of the output file opened by CreatePagoDirectoFolderPN or
    ''' CreatePagoDirectoFolderBatch. It stays open while Panel5 waits, and the writers, ub13 or
    ''' ub14 close it.
    ''' </summary>
    Dim Fi As Integer
    ''' <summary>
    ''' Source of the effective date for ProcesarBatch: 1 takes mFechaReg; 2 takes mFechaNYT, reads
    ''' the payroll picked in ListBox1 and also hides Panel3 at the end.
    ''' </summary>
    Dim FlagM As Byte
    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True 'Aqui fuerza el uso de la rutina de reajustes
    End Sub
    Private Sub _Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so the newest payroll date and the bank data are reloaded
        ' whenever the form regains focus. Clearing FlagStart here turns on the handlers that Load
        ' left off.
        UseForm = "PagoDir"
        ReadFechaLastPagos()
        getBancoInfo()
        FlagStart = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub _Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' FlagStart stays True until the first activation, so the checkbox, TextChanged and
        ' Validating handlers ignore values set while loading.
        FlagStart = True
        Me.KeyPreview = True
        ' The designer places these panels outside the visible area; they are moved into view here
        ' but appear only when a button makes them visible.
        Panel2.Location = New Point(203, 73)
        Panel3.Location = New Point(3, 61)
        Panel4.Location = New Point(5, 63)
        Panel5.Location = New Point(160, 50)
        ' A pQBco of 0 means no bank has been chosen yet. It defaults to 1 and is saved at once,
        ' so ck1 starts checked.
        If Compdata.pQBco = 0 Then
            Compdata.pQBco = 1
            CompdataXmlSaveNormal()
        End If
        If Compdata.pQBco = 1 Then ck1.Checked = True
        If Compdata.pQBco = 2 Then ck2.Checked = True
        Me.Text = SysDatos.sNombrePat
    End Sub
    Private Sub ReadFechaLastPagos()
        Label9.Text = ""
        Label10.Text = ""
        Try
            Dim Conn As New MySqlConnector.MySqlConnection(ConnString)
            Dim comm As MySqlCommand = Conn.CreateCommand
            ' Newest payroll date in Nominas. Through Label10 it becomes the date that both file
            ' writers query by.
            comm.CommandText = "SELECT MAX(FechaNm) as HFecha FROM Nominas"
            Conn.Open()
            rd = comm.ExecuteReader
            rd.Read()
            ' Any error is swallowed by the empty Catch, which leaves the labels and mFechaReg
            ' blank.
            FechaEnUso = rd.Item("HFecha")
            Label9.Text = FechaInvertBackE((FechaEnUso))
            ' Label10 mirrors Label9 for the pre-note panel and is the date read by ProcesarBatch
            ' and ProcesarPreNotes.
            Label10.Text = Label9.Text
            mFechaReg.Text = Label9.Text
            rd.Dispose()
            Conn.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub getBancoInfo()
        ' answer is a shared status flag. It stays 0 on success and becomes &HFF when the SysData
        ' read fails.
        answer = 0
        ' ReDim resets every slot to Nothing, so a NULL column leaves its slot Nothing, which
        ' compares equal to "" in the checks made by ub1 and ub6.
        ReDim vlr(3)
        Dim Conn As New MySqlConnector.MySqlConnection(ConnString)
        Dim comm As MySqlCommand = Conn.CreateCommand
        comm.CommandText = "SELECT * FROM SysData"
        Conn.Open()
        Dim rd As MySqlDataReader = comm.ExecuteReader
        Try
            rd.Read()
            If IsDBNull(rd.Item("BcoNombre1")) Then
            Else
                vlr(0) = Trim(rd.Item("BcoNombre1"))
            End If
            If IsDBNull(rd.Item("NumRuta1")) = True Then
            Else
                ' A "0" is prepended to the stored route number. A nine-digit entry, the most
                ' tbRuta allows, therefore gives ten characters after "101 " in the header.
                vlr(1) = "0" & Trim(rd.Item("NumRuta1"))
            End If
            If IsDBNull(rd.Item("IDCliente")) Then
            Else
                vlr(2) = Trim(rd.Item("IDCliente"))
            End If
        Catch ex As Exception
            RenvoDor.Show(ex.Message & vbCrLf & "ReadSysDatos",
            MsgBoxStyle.OkOnly,
            "Atención")
            answer = &HFF
        End Try
        rd.Close()
        Conn.Close()
    End Sub
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' Without a bank name no file can be built, so the bank-data panel opens instead.
        If vlr(0) = "" Then
            Panel2.Visible = True
            tbNombre.Focus()
            Exit Sub
        End If
        ' mFechaReg.Text excludes the mask's slashes and holds MMDDYYYY, so characters 5 to 8 are
        ' the year that names the output folder.
        AnoInUse = Mid(mFechaReg.Text, 5, 4)
        ' Opens the output file first. &HFF means the user kept the old file or it could not be
        ' deleted, and nothing is written.
        CreatePagoDirectoFolderBatch()
        If answer = &HFF Then
            answer = 0
            Exit Sub
        End If
        answer = 0
        ' Tells ProcesarBatch to take the effective date from mFechaReg.
        FlagM = 1
        ProcesarBatch()
    End Sub
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' The route is shown as stored, without the leading 0 of vlr(1).
        tbNombre.Text = vlr(0)
        tbRuta.Text = Mid(vlr(1), 2)
        tbID.Text = vlr(2)
        Panel2.Visible = True
        tbNombre.Focus()
    End Sub
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        ' The panel closes first. The data is saved only when all three fields are filled and at
        ' least one differs from vlr; an incomplete entry is dropped without a message.
        Panel2.Visible = False
        If tbNombre.Text <> "" And tbRuta.Text <> "" And tbID.Text <> "" Then
        Else
            Exit Sub
        End If
        If vlr(0) <> tbNombre.Text Then
            SaveDatos()
            Exit Sub
        End If
        If vlr(1) <> "0" & tbRuta.Text Then
            SaveDatos()
            Exit Sub
        End If
        If vlr(2) <> tbID.Text Then
            SaveDatos()
            Exit Sub
        End If
    End Sub
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        Dim mdi As MdiMain
        ' The parent is taken before Dispose so it is still at hand to show the main screen once
        ' this form is gone.
        mdi = Me.MdiParent
        MyBase.Dispose()
        mdi.MostrarPantallaPrincipal()
    End Sub
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        Panel3.Visible = True
        ShowFechas()
    End Sub
    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        If vlr(0) = "" Then
            Panel2.Visible = True
            tbNombre.Focus()
            Exit Sub
        End If
        mFechaPre.Text = Label10.Text
        Panel4.BringToFront()
        Panel4.Visible = True
        mFechaPre.Focus()
    End Sub
    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        Panel3.Visible = False
    End Sub
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        ' Reprocessing needs both a new effective date and a selected past payroll.
        If mFechaNYT.Text = "" Then
            mFechaNYT.Focus()
            Exit Sub
        End If
        If ListBox1.SelectedIndex < 0 Then
            ListBox1.Focus()
            Exit Sub
        End If
        ' List items keep their slashes, so the year begins at character 7, not at character 5 as
        ' in the masked boxes.
        c = ListBox1.Items(ListBox1.SelectedIndex)
        AnoInUse = Mid(c, 7, 4)
        CreatePagoDirectoFolderBatch()
        If answer = &HFF Then
            answer = 0
            Exit Sub
        End If
        answer = 0
        FlagM = 2
        ProcesarBatch()
    End Sub
    Private Sub Ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click
        ' Only a checked box saves its bank to pQBco and unchecks the other box; unchecking leaves
        ' pQBco unchanged.
        If FlagStart = True Then Exit Sub
        If ck1.Checked = True Then
            Compdata.pQBco = 1
            CompdataXmlSaveNormal()
            ck2.Checked = False
        End If
        FlagStart = False
    End Sub
    Private Sub Ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        If FlagStart = True Then Exit Sub
        If ck2.Checked = True Then
            Compdata.pQBco = 2
            CompdataXmlSaveNormal()
            ck1.Checked = False
        End If
        FlagStart = False
    End Sub
    Private Sub ub9_Click(sender As Object, e As EventArgs) Handles ub9.Click
        ' Same year rule as ub1, applied to the pre-note date; a declined overwrite stops before
        ' ProcesarPreNotes runs.
        AnoInUse = Mid(mFechaPre.Text, 5, 4)
        CreatePagoDirectoFolderPN()
        If answer = &HFF Then
            answer = 0
            Exit Sub
        End If
        ProcesarPreNotas()
    End Sub
    Private Sub ub10_Click(sender As Object, e As EventArgs) Handles ub10.Click
        Panel5.Visible = False
        ' &H70 makes ProcesarBatch skip the pre-note check and resume writing with the dates and
        ' output file it prepared before showing Panel5.
        answer = &H70
        ProcesarBatch()
    End Sub
    Private Sub ub12_Click(sender As Object, e As EventArgs) Handles ub12.Click
        Panel4.Visible = False
    End Sub
    Private Sub ub13_Click(sender As Object, e As EventArgs) Handles ub13.Click
        ' Leaving the list closes the output file, so an abandoned run leaves it with nothing
        ' written.
        FileClose(Fi)
        Panel5.Visible = False
    End Sub
    Private Sub ub14_Click(sender As Object, e As EventArgs) Handles ub14.Click
        ' Closes the output file before the print dialog opens, and with it hides the Continuar a
        ' batch wait showed; ListBox2 still holds the codes to list.
        FileClose(Fi)
        ub10.Visible = False
        answer = 0
        FormToPrint = "PrintEmpPreNotes"
        Imprimir.ShowDialog()
    End Sub
    Private Sub ShowBarraAyuda(sender As Object, e As EventArgs) Handles mFechaReg.Enter, mFechaPre.Enter, mFechaNYT.Enter, tbNombre.Enter, tbRuta.Enter, tbID.Enter
        ' Remembers the value on entry so the Validating handlers can restore it when a date is
        ' rejected.
        CurValue = Me.ActiveControl.Text
    End Sub
    Private Sub SetChar(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNombre.TextChanged
        ' Allows space, comma, hyphen, #, digits and A to Z; tbNombre upper-cases its text, so
        ' typed letters arrive as capitals.
        If FlagStart = True Then Exit Sub
        Dim LLen As Integer = Len(sender.Text)
        If sender.text = "" Then Exit Sub
        Dim ll As Long = LLen
        x = 1
        While x <= ll
            c = Mid(sender.Text, x, 1)
            bba = Asc(c)
            If bba = 32 Then
                x = x + 1
                Continue While
            End If
            If (bba >= 44 And bba <= 45) Then
                x = x + 1
                Continue While
            End If
            If bba = 35 Then
                x = x + 1
                Continue While
            End If
            If (bba >= 48 And bba <= 57) Then
                x = x + 1
                Continue While
            End If
            If (bba >= 65 And bba <= 90) Then
                x = x + 1
                Continue While
            End If
            ' A disallowed character is cut where it stands. Setting Text raises TextChanged
            ' again, so the shortened text is checked once more there and this pass ends.
            b = sender.text
            sender.text = b.Remove(x - 1, 1)
            sender.SelectionStart = sender.MaxLength
            Exit Sub
        End While
        FChange2 = True
    End Sub
    Private Sub SetNumber(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbID.TextChanged, tbRuta.TextChanged
        ' Digits only for tbRuta and tbID. The first bad character is cut the same way as in
        ' SetChar.
        If FlagStart = True Then Exit Sub
        Dim LLen As Integer = Len(sender.Text)
        If sender.text = "" Then Exit Sub
        Dim ll As Long = LLen
        x = 1
        While x <= ll
            c = Mid(sender.Text, x, 1)
            bba = Asc(c)
            If bba < 48 Or bba > 57 Then
                b = sender.text
                sender.text = b.Remove(x - 1, 1)
                sender.SelectionStart = sender.MaxLength
                Exit Sub
            End If
            x = x + 1
        End While
        FChange2 = True
    End Sub
    Private Sub SaveDatos()
        ' vlr(1) takes the leading 0 that getBancoInfo adds on read; the route is stored as typed.
        vlr(0) = tbNombre.Text
        vlr(1) = "0" & tbRuta.Text
        vlr(2) = tbID.Text
        Dim Conn As New MySqlConnector.MySqlConnection(ConnString)
        Dim comm As MySqlCommand = Conn.CreateCommand
        Conn.Open()
        Try
            ' There is no WHERE clause, so every SysData row receives these values; getBancoInfo
            ' reads only the first row.
            sql = "UPDATE SysData SET BcoNombre1=@BcoNombre1, " & _
            "NumRuta1=@NumRuta1, " & _
            "IDCliente=@IDCliente"
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@BcoNombre1", tbNombre.Text)
            comm.Parameters.AddWithValue("@NumRuta1", tbRuta.Text)
            comm.Parameters.AddWithValue("@IDCliente", tbID.Text)
            comm.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message,
            MsgBoxStyle.OkOnly,
            "Atención")
        End Try
    End Sub
    Private Sub ShowFechas()
        Dim conn As New MySqlConnection(ConnString)
        Dim comm As MySqlCommand = conn.CreateCommand
        ListBox1.Items.Clear()
        ' Distinct payroll dates, newest first: the past payrolls whose transfer file can be
        ' rebuilt.
        comm.CommandText = "SELECT DISTINCT FechaNm FROM Nominas " &
                           "ORDER BY FechaNm DESC"
        conn.Open()
        rd = comm.ExecuteReader
        Try
            While rd.Read
                f = rd.Item("FechaNm")
                f = FechaInvertBackE(f)
                ListBox1.Items.Add(f)
            End While
        Catch ex As Exception
            RenvoDor.Show(ex.Message + vbCrLf + "Most Nominas Show Fech",
            MsgBoxStyle.OkOnly,
            "Atención")
        End Try
    End Sub
    Private Sub CreatePagoDirectoFolderPN()
        ' Starts as &HFF so every early exit reports failure to the caller; only reaching the open
        ' resets it to 0.
        answer = &HFF
        b = "PreNotes.nmi"
        ' Files go under Udir\PagoDirecto\<company name>\<year>\, with the year taken from
        ' AnoInUse, which the caller sets.
        Dim thisDir As String = Udir + "\PagoDirecto\" + SysDatos.sNombrePat + "\" + AnoInUse + "\"
        FDer = thisDir
        If Not (System.IO.Directory.Exists(thisDir)) Then System.IO.Directory.CreateDirectory(thisDir)
        thisDir = thisDir + b
        If System.IO.File.Exists(thisDir) Then
            ' ErrMsgDialog leaves the user's choice in answer: 0 keeps the old file and cancels, 1
            ' deletes it.
            MsgId = "PagoDirExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                answer = &HFF
                FileClose(Fi)
                Exit Sub
            End If
            Try
                If answer = 1 Then
                    System.IO.File.Delete(thisDir)
                End If
            Catch ex As Exception
                ' Deletion fails while another program holds the file, and the run stops.
                MsgId = "ArchivoEnUso"
                ErrMsgDialog.ShowDialog()
                answer = &HFF
                Exit Sub
            End Try
        End If
410:
        ' Any handle still in Fi is closed before a new number is taken. Output mode truncates the
        ' file, and LockReadWrite keeps other programs out until FileClose.
        answer = 0
        FileClose(Fi)
        Fi = FreeFile()
        FileOpen(Fi, thisDir, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite) 'Abre para escribir
    End Sub
    Private Sub CreatePagoDirectoFolderBatch()
        ' Same steps as CreatePagoDirectoFolderPN, applied to TraPagD.nmi.
        answer = &HFF
        b = "TraPagD.nmi"
        Dim thisDir As String = Udir + "\PagoDirecto\" + SysDatos.sNombrePat + "\" + AnoInUse + "\"
        FDer = thisDir
        If Not (System.IO.Directory.Exists(thisDir)) Then System.IO.Directory.CreateDirectory(thisDir)
        thisDir = thisDir + b
        If System.IO.File.Exists(thisDir) Then
            MsgId = "PagoDirExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                answer = &HFF
                FileClose(Fi)
                Exit Sub
            End If
            Try
                If answer = 1 Then
                    System.IO.File.Delete(thisDir)
                End If
            Catch ex As Exception
                MsgId = "ArchivoEnUso"
                ErrMsgDialog.ShowDialog()
                answer = &HFF
                Exit Sub
            End Try
        End If
410:
        answer = 0
        FileClose(Fi)
        Fi = FreeFile()
        FileOpen(Fi, thisDir, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite) 'Abre para escribir
    End Sub
    Private Sub ProcesarBatch()
        ' Second entry, from ub10, after the user accepted employees without pre-notes; everything
        ' before Skip already ran on the first call.
        If answer = &H70 Then
            answer = 0
            GoTo Skip
        End If
        If FlagM = 1 Then c = mFechaReg.Text
        If FlagM = 2 Then c = mFechaNYT.Text
        FecEfectividad = c
        ' For mFechaReg and mFechaNYT the text is MMDDYYYY, so the last two year digits, then the
        ' month, then the day give YYMMDD.
        FecEfectividad = Mid(FecEfectividad, 7, 2) & Mid(FecEfectividad, 1, 2) & Mid(FecEfectividad, 3, 2)
        FecCreacion = Format(Now, "MM/dd/yyyy")
        ' Format yields MM/dd/yyyy, so characters 9-10, 1-2 and 4-5 rebuild today's date as
        ' YYMMDD.
        FecCreacion = Mid(FecCreacion, 9, 2) & Mid(FecCreacion, 1, 2) & Mid(FecCreacion, 4, 2)
        Label26.Text = "Procesando el Archivo TraPagD.NMI en estos momentos, Espere por Favor"
        ' Rows are chosen by Label10, the newest payroll date, or with FlagM 2 by the payroll picked
        ' in ListBox1; FechaInvertE turns it back into its stored form.
        valor1 = Label10.Text
        If FlagM = 2 Then valor1 = ListBox1.Items(ListBox1.SelectedIndex)
        valor1 = FechaInvertE(valor1)
        'Verificar que todos tengan PreNote
        Try
            ListBox2.Items.Clear()
            c = ""
            b = 0
            sql = "SELECT Nominas.*, Empleados.* FROM Nominas " & _
                  "INNER JOIN Empleados on Nominas.CodigoNM = Empleados.Codigo " & _
                  "WHERE FechaNm=@FechaNm Order by Empleados.EmpSort"
            Dim Conn As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = Conn.CreateCommand
            Conn.Open()
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@FechaNm", valor1)
            rd = comm.ExecuteReader
            While rd.Read
                f = rd.Item("Codigo")
                ' A PDOKPreNote of 2 marks an employee whose pre-note is done. Any other employee
                ' is listed once; the inner scan skips codes already in ListBox2.
                If rd.Item("PDOKPreNote") <> 2 Then
                    Dim ultimoIndice As Long = ListBox2.Items.Count - 1
                    i = 0
                    While i <= ultimoIndice
                        If f = ListBox2.Items(i) Then
                            GoTo No22
                        End If
                        i = i + 1
                    End While
                    ListBox2.Items.Add(f)
                End If
No22:
30:
            End While
            rd.Dispose()
            Conn.Close()
            ' A listed employee halts the run at Panel5 with its Continuar button. answer &H77
            ' marks the wait, and Fi stays open for ub10 to resume or for ub13 or ub14 to close.
            If ListBox2.Items.Count > 0 Then
                Label25.Text = "Empleados que no tienen Pre-Notes hechas, si la institución" & vbCr & _
                               "acepta este tipo de empleados, presione continuar abajo"
                ub10.Visible = True
                Panel5.Visible = True
                Panel5.BringToFront()
                Refresh()
                answer = &H77
                Exit Sub
            End If
        Catch
        End Try
Skip:
35:
        ' Reached when the check passes, when the empty Catch swallows an error in the check, or
        ' straight from the &H70 jump.
        Refresh()
        Hor = Format(Now, "hh:mm")
        Hor = ParseChar(Hor, ":")
        pv = ""
        ' The employer number is left-padded with zeros and cut to its last nine characters.
        cNumPatronal = "00" + Trim(SysDatos.sNumPatSS)
        cNumPatronal = aRight(cNumPatronal, 9)
        ' The header differs by bank: ck1 puts "1" and the employer number after the route, while
        ' ck2 repeats the route. With neither box checked, pv stays empty and only the names
        ' follow.
        If ck1.Checked = True Then pv = "101 " + vlr(1) + "1" + cNumPatronal + FecCreacion + Hor + "A094101"
        If ck2.Checked = True Then pv = "101 " + vlr(1) + " " + vlr(1) + FecCreacion + Hor + "A094101"
        ' Company name padded and cut to 23 characters; the batch header uses its first 16.
        dc = SysDatos.sNombrePat + Space(30)
        dc = Mid(dc, 1, 23)
        c = vlr(0) + Space(23)
        c = aleft(c, 23)
        pv = pv + c + dc + Space(8) & vbCrLf
        Print(Fi, pv)
        ' Batch header line. It carries today's YYMMDD, then the effective YYMMDD, the first eight
        ' characters of vlr(1) and batch number 0000001.
        pv = "5220" & aleft(dc, 16) & Space(20) & "1" & cNumPatronal & "PPD"
        pv = pv + "NOMINA    " & FecCreacion & FecEfectividad & "   1"
        pv = pv & aleft(vlr(1), 8) & "0000001" & vbCrLf
        Print(Fi, pv)
        'Empieza el bloque
        Try
            Counter = 0
            STDi = 0
            DNeto = "0"
            pv = ""
            ' Same query as the check, so each payroll row of the date yields one detail line.
            sql = "SELECT Nominas.*, Empleados.* FROM Nominas " & _
                  "INNER JOIN Empleados on Nominas.CodigoNM = Empleados.Codigo " & _
                  "WHERE FechaNm=@FechaNm Order by Empleados.EmpSort"
            Dim Conn As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = Conn.CreateCommand
            Conn.Open()
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@FechaNm", valor1)
            rd = comm.ExecuteReader
            While rd.Read
                CodigoActual = rd.Item("Codigo")
                Sse = rd.Item("SegSoc") & Space(15)
                Sse = aleft(Sse, 15)
                DNeto = DNeto + Val(rd.Item("TotalNeto"))
                ' The two parts that ParseNumTwoParts returns for TotalNeto are joined and
                ' left-padded with zeros to ten characters.
                Ned = Trim(Str(Val(rd.Item("TotalNeto"))))
                ParseNumTwoParts(Ned, c, b)
                Ned = "0000000000" + c + b
                Ned = aRight(Ned, 10)
                ' PDCkOAhorro "1" starts the line with 622; any other value starts it with 632.
                If rd.Item("PDCkOAhorro") = "1" Then
                    pv = "622"
                Else
                    pv = "632"
                End If
                pv = pv & rd.Item("PDRutaCuentaE")
                c = rd.Item("PDNumCuentaE") & Space(17)
                c = aleft(c, 17)
                pv = pv + c & Ned & Sse
                ' The line so far holds the employee's route and account, the amount and SegSoc
                ' padded to 15. The name, padded to 22, then "000", the first eight characters of
                ' vlr(1) and the sequence complete it.
                Dim nom As String = rd.Item("Nombre")
                c = ParseNombrePropio(nom, rd.Item("Inicial"), rd.Item("ApellidoPat"), rd.Item("ApellidoMat"))
                c = c & Space(22)
                c = aleft(c, 22)
                pv = pv + c & "000"
                pv = pv & aleft(vlr(1), 8)
                Counter = Counter + 1
                CountS = Str(Counter)
                CountS = Trim(CountS)
                ' The sequence is padded to seven digits for counts up to 999; for example, 3
                ' gives 0000003 and 42 gives 0000042.
                If Counter < 10 Then
                    CountS = "000000" + CountS
                ElseIf Counter < 100 Then
                    CountS = "00000" + CountS
                Else
                    CountS = "0000" + CountS
                End If
2430:
                pv = pv & CountS & vbCrLf
                Print(Fi, pv)
                STDi = STDi + Val(vlr(1))
                ' Each written employee is set to PDOkPreNote 2 through a separate connection,
                ' since this reader still holds its own.
                UpdateEmpleadoRecord()
            End While
            rd.Dispose()
            Conn.Close()
        Catch ex As Exception
            ' A failure mid-loop stops the run with Fi still open and the lines written so far in
            ' it.
            MsgId = "HuboProblemasPreNotes"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End Try
        'Graba el Batch Total
        Counter = Counter + 2
        ' The 2 added above counts the two header lines; the route sum is padded to ten digits.
        STDig = Str(STDi)
        STDig = Trim(STDig)
        STDig = "00000000" + STDig
        STDig = aRight(STDig, 10)
        DNetoT = Str(DNeto)
        DNetoT = Trim(DNeto)
        ParseNumTwoParts(DNetoT, c, b)
        DNetoT = "0000000000" + c + b
        DNetoT = aRight(DNetoT, 12)
        ' Batch control line: the last six digits of CountS as the entry count, the route sum,
        ' twelve zeros and the net total, then the employer and route as in the batch header.
        pv = "8220" & aRight(CountS, 6) & STDig & "000000000000" & DNetoT & "1" & cNumPatronal
        pv = pv & Space(25) & aleft(vlr(1), 8) & "0000001" & vbCrLf
        Print(Fi, pv)
        Counter = Counter + 1
        'Graba el Archivo Control
        pv = "900000100000100" & aRight(CountS, 6) & STDig & "000000000000"
        ' The file control line repeats the count, the route sum and the net total.
        pv = pv + DNetoT + Space(39) & vbCrLf
        Print(Fi, pv)
        Counter = Counter + 1
        b = Counter / 10
        TotCter = Str(b)
        TotCter = Trim(TotCter)
        posPunto = InStr(TotCter, ".")
        If posPunto <= 1 Then
            CounterT = 10 - Counter
            CounterT2 = 10
        Else
            If Val(Mid(TotCter, posPunto, 10)) > 0.001 Then
                CounterT2 = Val(aleft(TotCter, posPunto - 1))
                CounterT2 = (CounterT2 + 1) * 10
                CounterT = Math.Abs(CounterT2 - Counter)
            End If
        End If
25:
        ' Each filler line is 94 nines.
        pv = StrDup(94, "9") & vbCrLf
        For i2 = Counter + 1 To CounterT2
            Print(Fi, pv)
        Next
        ' The file is complete only once Fi is closed here.
        FileClose(Fi)
        If FlagM = 2 Then
            Panel3.Visible = False
        End If
        Label26.Text = "Archivo Procesado - El archivo se encuentra en " + FDer
        Refresh()
    End Sub
    Private Sub ProcesarPreNotas()
        ' The effective date comes from mFechaPre; the MMDDYYYY text becomes YYMMDD.
        FecEfectividad = mFechaPre.Text
        FecEfectividad = Mid(FecEfectividad, 7, 2) & Mid(FecEfectividad, 1, 2) & Mid(FecEfectividad, 3, 2)
        FecCreacion = Format(Now, "MM/dd/yyyy")
        FecCreacion = Mid(FecCreacion, 9, 2) & Mid(FecCreacion, 1, 2) & Mid(FecCreacion, 4, 2)
        Label26.Text = "Procesando el Archivo PreNotes.NMI en estos momentos, Espere por Favor"
        valor1 = Label10.Text
        valor1 = FechaInvertE(valor1)
        sql = "SELECT Nominas.*, Empleados.* FROM Nominas " & _
              "INNER JOIN Empleados on Nominas.CodigoNM = Empleados.Codigo " & _
              "WHERE FechaNm=@FechaNm Order by Empleados.EmpSort"
        Try
            ListBox2.Items.Clear()
            c = ""
            b = 0
            Dim Conn As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = Conn.CreateCommand
            Conn.Open()
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@FechaNm", valor1)
            rd = comm.ExecuteReader
            While rd.Read
                f = rd.Item("Codigo")
                ' A NULL PDOkPreNote or one below 1 lists the employee as lacking direct-deposit
                ' data. A value of 1 sets b to show that at least one employee is ready, and 2 is
                ' passed over.
                If IsDBNull(rd.Item("PDOkPreNote")) Then
                    ListBox2.Items.Add(f)
                ElseIf rd.Item("PDOKPreNote") = 1 Then
                    b = 1
                ElseIf rd.Item("PDOKPreNote") < 1 Then
                    Dim ultimoIndice As Long = ListBox2.Items.Count - 1
                    i = 0
                    While i <= ultimoIndice
                        If f = ListBox2.Items(i) Then
                            GoTo NoahC
                        End If
                        i = i + 1
                    End While
                    ListBox2.Items.Add(f)
                End If
NoahC:
30:
            End While
            rd.Dispose()
            Conn.Close()
            ' A listed employee stops the run: Fi is closed, leaving PreNotes.nmi empty, and
            ' Panel5 shows who needs data, without the Continuar a batch run may have left shown.
            If ListBox2.Items.Count > 0 Then
                Label25.Text = "Los empleados mostrados no tienen información para Pago Directo" & vbCr & _
                                "Debe entrar esos datos en el récord del Empleado"
                FileClose(Fi)
                ub10.Visible = False
                Panel5.Visible = True
                Panel5.BringToFront()
                Exit Sub
            End If
            ' With nobody at 1 there is nothing to send, so Fi is closed and the user is told
            ' every employee already has a pre-note.
            If b = 0 Then
                FileClose(Fi)
                MsgId = "YaTodosTienePreNotes"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        Catch
        End Try
        Hor = Format(Now, "hh:mm")
        Hor = ParseChar(Hor, ":")
        pv = ""
        cNumPatronal = "00" + Trim(SysDatos.sNumPatSS)
        cNumPatronal = aRight(cNumPatronal, 9)
        dc = SysDatos.sNombrePat + Space(30)
        dc = Mid(dc, 1, 23)
        If ck1.Checked = True Then pv = "101 " + vlr(1) + "1" + cNumPatronal + FecCreacion + Hor + "A094101"
        If ck2.Checked = True Then pv = "101 " + vlr(1) + " " + vlr(1) + FecCreacion + Hor + "A094101"
        c = vlr(0) + Space(23)
        c = aleft(c, 23)
        pv = pv + c + dc + Space(8) & vbCrLf
        Print(Fi, pv)
        pv = "5220" & aleft(dc, 16) & Space(20) & "1" & cNumPatronal & "PPD"
        ' Differs from the payroll batch header only by "0001" in place of "   1".
        pv = pv + "NOMINA    " & FecCreacion & FecEfectividad & "0001"
        pv = pv & aleft(vlr(1), 8) & "0000001" & vbCrLf
        Print(Fi, pv)
        'Empieza el bloque
        Try
            Counter = 0
            STDi = 0
            ' Only employees at PDOKPreNote 1 get a line, and each is set to 2 as it is written,
            ' so a later run skips it.
            sql = "SELECT Nominas.*, Empleados.* FROM Nominas " & _
                  "INNER JOIN Empleados on Nominas.CodigoNM = Empleados.Codigo " & _
                  "WHERE FechaNm=@FechaNm AND PDOKPreNote=1" & _
                  " Order by Empleados.EmpSort"
            Dim Conn As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = Conn.CreateCommand
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@FechaNm", valor1)
            Conn.Open()
            rd = comm.ExecuteReader
            While rd.Read
                CodigoActual = rd.Item("Codigo")
                Sse = rd.Item("SegSoc") & Space(15)
                Sse = aleft(Sse, 15)
                ' Pre-note lines carry a zero amount; the prefix is 623 or 633 by the same
                ' PDCkOAhorro rule.
                Ned = "0000000000"
                pv = ""
                If rd.Item("PDCkOAhorro") = "1" Then
                    pv = "623"
                Else
                    pv = "633"
                End If
                pv = pv & rd.Item("PDRutaCuentaE")
                c = rd.Item("PDNumCuentaE") & Space(17)
                c = aleft(c, 17)
                pv = pv + c & Ned & Sse
                Dim nom As String = rd.Item("Nombre")
                c = ParseNombrePropio(nom, rd.Item("Inicial"), rd.Item("ApellidoPat"), rd.Item("ApellidoMat"))
                c = c & Space(22)
                c = aleft(c, 22)
                ' Two spaces and "0" take the place of the "000" used in payroll lines.
                pv = pv + c & Space(2) & "0"
                pv = pv & aleft(vlr(1), 8)
                Counter = Counter + 1
                CountS = Str(Counter)
                CountS = Trim(CountS)
                If Counter < 10 Then
                    CountS = "000000" + CountS
                ElseIf Counter < 100 Then
                    CountS = "00000" + CountS
                Else
                    CountS = "0000" + CountS
                End If
2430:
                pv = pv & CountS & vbCrLf
                Print(Fi, pv)
                STDi = STDi + Val(vlr(1))
                UpdateEmpleadoRecord()
            End While
            rd.Dispose()
            Conn.Close()
        Catch ex As Exception
            MsgId = "HuboProblemasPreNotes"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End Try
        'Graba el Batch Total
        Counter = Counter + 2
        STDig = Str(STDi)
        STDig = Trim(STDig)
        STDig = "00000000" + STDig
        STDig = aRight(STDig, 10)
        ' The net total is fixed at twelve zeros in both control lines.
        DNeto = "000000000000"
        pv = "8220" & aRight(CountS, 6) & STDig & "000000000000" & DNeto & "1" & cNumPatronal
        pv = pv & Space(25) & aleft(vlr(1), 8) & "0000001" & vbCrLf
        Print(Fi, pv)
        Counter = Counter + 1
        'Graba el Archivo Control
        pv = "900000100000100" & aRight(CountS, 6) & STDig & "000000000000"
        pv = pv + DNeto + Space(39) & vbCrLf
        Print(Fi, pv)
        Counter = Counter + 1
        ' Same padding to a multiple of ten lines as in ProcesarBatch.
        b = Counter / 10
        TotCter = Str(b)
        TotCter = Trim(TotCter)
        posPunto = InStr(TotCter, ".")
        If posPunto <= 1 Then
            CounterT = 10 - Counter
            CounterT2 = 10
        Else
            If Val(Mid(TotCter, posPunto, 10)) > 0.001 Then
                CounterT2 = Val(aleft(TotCter, posPunto - 1))
                CounterT2 = (CounterT2 + 1) * 10
                CounterT = Math.Abs(CounterT2 - Counter)
            End If
        End If
25:
        pv = StrDup(94, "9") & vbCrLf
        For i2 = Counter + 1 To CounterT2
            Print(Fi, pv)
        Next
        FileClose(Fi)
        Label26.Text = "Archivo Procesado - El archivo se encuentra en " + FDer
        Refresh()
    End Sub
    Private Sub UpdateEmpleadoRecord()
        ' Sets CodigoActual's employee to PDOkPreNote 2 on a fresh connection. Both writers call
        ' it once per written line; an error shows a message and the loop goes on.
        Try
            sql = "UPDATE Empleados SET PDOkPreNote='2' " & _
                  "WHERE Codigo=@Codigo"
            Dim Conn As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = Conn.CreateCommand
            Conn.Open()
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@Codigo", CodigoActual)
            comm.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message,
            MsgBoxStyle.OkOnly,
            "Atención")
        End Try
    End Sub
    Private Sub CheckFechaReg(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mFechaReg.Validating
        ' Skipped while loading. AnoInUse is reset from today's date. The entry is kept only with
        ' 6 or 8 digits and when VerificarFecha leaves tr False; otherwise the value saved on
        ' Enter returns and focus stays in the box.
        If FlagStart = True Then Exit Sub
        c = FormatDateTime(Today, DateFormat.ShortDate)
        c = FechaCorrec(c, 0)
        ' FechaCorrec's result is read with the year at characters 7 to 10.
        AnoInUse = c.Substring(6, 4)
        c = ""
        f = mFechaReg.Text
        b = mFechaReg.Text
        If f = "" Then
            Exit Sub
        End If
        If Not Len(f) = 6 And Not Len(f) = 8 Then
            mFechaReg.Text = CurValue
            mFechaReg.Focus()
        Else
            VerificarFecha(f)
            If tr = True Then
                mFechaReg.Text = CurValue
                mFechaReg.Focus()
            Else
                mFechaReg.Text = f
            End If
        End If
    End Sub
    Private Sub CheckFechaPre(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mFechaPre.Validating
        If FlagStart = True Then Exit Sub
        c = FormatDateTime(Today, DateFormat.ShortDate)
        c = FechaCorrec(c, 0)
        AnoInUse = c.Substring(6, 4)
        c = ""
        ' Acts only while mFechaPre has focus; an accepted date enables ub9.
        If mFechaPre.Focused = True Then
            f = mFechaPre.Text
            b = mFechaPre.Text
            If f = "" Then
                Exit Sub
            End If
            If Not Len(f) = 6 And Not Len(f) = 8 Then
                mFechaPre.Text = CurValue
                mFechaPre.Focus()
                Exit Sub
            End If
            VerificarFecha(f)
            If tr = True Then
                mFechaPre.Text = CurValue
                mFechaPre.Focus()
                Exit Sub
            End If
            mFechaPre.Text = f
            ub9.Enabled = True
        End If
    End Sub
    Private Sub CheckFechaNYT(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mFechaNYT.Validating
        If FlagStart = True Then Exit Sub
        c = FormatDateTime(Today, DateFormat.ShortDate)
        c = FechaCorrec(c, 0)
        AnoInUse = c.Substring(6, 4)
        c = ""
        f = mFechaNYT.Text
        b = mFechaNYT.Text
        If f = "" Then
            Exit Sub
        End If
        If Not Len(f) = 6 And Not Len(f) = 8 Then
            mFechaNYT.Text = CurValue
            mFechaNYT.Focus()
        Else
            VerificarFecha(f)
            If tr = True Then
                mFechaNYT.Text = CurValue
                mFechaNYT.Focus()
            Else
                mFechaNYT.Text = f
            End If
        End If
    End Sub
    Private Sub mFechaReg_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mFechaReg.KeyUp
        ' Enter or Tab sends focus to ub4.
        If e.KeyCode = Keys.Enter Then
            ub4.Focus()
        End If
        If e.KeyCode = Keys.Tab Then
            ub4.Focus()
        End If
    End Sub
    Private Sub mFechaPre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mFechaPre.KeyUp
        ' Enter acts as Tab, and ub9 is enabled only while the box has text.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        If mFechaPre.Text = "" Then
            ub9.Enabled = False
        Else
            ub9.Enabled = True
        End If
    End Sub
    Public Sub PrintEmpPreNotes()
        Dim Myform As Imprimir
        Myform = Imprimir
        FileToOpen = "NoBorrar-WLine3.pdf"
        ' Unpacks the PDF page template from ImpEsp.dll; answer 255 afterwards means the template
        ' is missing and nothing is printed.
        UnzipFile(AppDir + "CalmeNex\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir + "VelvaRa\" + FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        PTy = 0
        Myform.InitializePDFControl()
        Pag = 1
        SetHeadingPreNotes()
        cuy = 75
        cy1 = 12
        cux = 20
        valx = 0
        ' Rows are 12 apart starting at y 75. After 74 rows a new column starts 200 further right,
        ' giving columns at x 20, 220 and 420. When cux reaches 620 after the third column, that
        ' is after 222 codes, a new template page is appended and the heading repeated.
        For i = 0 To ListBox2.Items.Count - 1
            b = ListBox2.Items(i)
            Myform.PrintText()
            cuy = cuy + cy1
            valx = valx + 1
            If valx = 74 Then
                valx = 0
                cuy = 75
                cux = cux + 200
            End If
            If cux = 620 Then
                Myform.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                Myform.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                SetHeadingPreNotes()
                cuy = 75
                cy1 = 12
                cux = 20
                valx = 0
            End If
        Next
        Myform.PrintNow()
        Myform = Nothing
    End Sub
    Private Sub SetHeadingPreNotes()
        Dim Myform As Imprimir
        Myform = Imprimir
        ' The company name, formatted employer number and today's date are centred at x 240. The
        ' title sits left and the page number right on y 35, the column caption at y 60, and each
        ' call raises Pag.
        cux = 240
        cuy = 15
        b = SysDatos.sNombrePat
        Myform.PrintAlignCenter()
        cuy = 25
        b = SSFormatP(SysDatos.sNumPatSS)
        Myform.PrintAlignCenter()
        cuy = 35
        b = Format(Today, "MM/dd/yyyy")
        Myform.PrintAlignCenter()
        cuy = 35
        b = "Listado Empleados sin datos de PreNotes"
        cux = 20
        Myform.PrintText2()
        cuy = 35
        b = "Página " & Pag
        cux = 540
        Myform.PrintText2()
        Pag += 1
        cuy = 60
        cux = 20
        b = "Nombre Empleado"
        Myform.PrintText2()
        Myform = Nothing
    End Sub
    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        ' Picking a past payroll moves focus to the date box that ub8 requires.
        mFechaNYT.Focus()
    End Sub
End Class
