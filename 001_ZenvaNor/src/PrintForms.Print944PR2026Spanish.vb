Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector
Imports nsoftware.InQB
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter
Imports System.Runtime.InteropServices.Marshal
Imports System.Text.RegularExpressions
Imports ZenvaNor.BasesMenu
Imports ZenvaNor.Empleados
Partial Module PrintForms

    ''' <summary>
    ''' Builds the day-by-day employer tax table for the year in AnoInUse. Payroll bases are summed
    ''' per payroll date, each sum is multiplied by its rate, and the result is stored in Fi at that
    ''' date's day-of-year slot. answer is left at 0 on success and set to 255 on any failure, so
    ''' callers can read it afterwards.
    ''' </summary>
    Public Sub SetFieldArray()
        ' ReDim without Preserve throws away any earlier table. The upper bound 366 gives slots
        ' 0–366; slot 0 is never written, because DayOfYear starts at 1. Days with no payroll keep
        ' the element type's default value.
        ReDim Fi(366)
        ' The failure flag is cleared first, so a 255 left over from an earlier failed call can't
        ' survive a successful run.
        answer = 0

        ' One row comes back per distinct FechaNM, with the three bases summed across all payroll
        ' records on that date. COALESCE turns a NULL sum into 0, so the Convert.ToDecimal calls
        ' below never see DBNull for these columns.
        Dim sql As String = "" _
            & "SELECT FechaNM, " _
            & "       COALESCE(SUM(TotSujSA),0) AS BaseSS, " _
            & "       COALESCE(SUM(TotSujMA),0) AS BaseMed, " _
            & "       COALESCE(SUM(TotSujMA2),0) AS BaseMedAdd " _
            & "FROM Nominas " _
            & "WHERE FechaNM BETWEEN @Inicio AND @Fin " _
            & "GROUP BY FechaNM " _
            & "ORDER BY FechaNM"

        Try
            Using cn As New MySqlConnection(ConnString)
                cn.Open()
                Using cmd As New MySqlCommand(sql, cn)

                    ' The year range is sent as yyyyMMdd strings, for example "20250101" to
                    ' "20251231". With that fixed-width form, text comparison in BETWEEN follows
                    ' calendar order.
                    cmd.Parameters.AddWithValue("@Inicio", AnoInUse & "0101")
                    cmd.Parameters.AddWithValue("@Fin", AnoInUse & "1231")

                    Using rd = cmd.ExecuteReader()

                        ' The employer rates are converted once, outside the loop. If either can't
                        ' be converted to Decimal, the Catch runs before any row is read.
                        Dim pssp As Decimal = Convert.ToDecimal(pSSoPat)
                        Dim pmedp As Decimal = Convert.ToDecimal(pMedPat)

                        While rd.Read()

                            Dim f As String = Convert.ToString(rd("FechaNM")).Trim()
                            ' FechaNM must be exactly yyyyMMdd after trimming. Any other shape
                            ' throws, which stops the loop and sets answer to 255. Days already
                            ' filled before that row stay in Fi.
                            Dim fec As Date = Date.ParseExact(f, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)

                            Dim ss As Decimal = Convert.ToDecimal(rd("BaseSS"))
                            Dim med As Decimal = Convert.ToDecimal(rd("BaseMed"))
                            Dim add09 As Decimal = Convert.ToDecimal(rd("BaseMedAdd"))

                            ' A date whose three bases are all zero is skipped, so its slot keeps
                            ' its default value rather than an explicit zero total.
                            If ss = 0D AndAlso med = 0D AndAlso add09 = 0D Then Continue While

                            ' Each part is rounded to cents on its own before the parts are added.
                            ' Math.Round uses banker's rounding by default, so 1.125 becomes 1.12
                            ' while 1.135 becomes 1.14. For example, a 1000.00 base at a rate of
                            ' 0.062 gives 62.00.
                            Dim ssTot As Decimal = Math.Round(ss * pssp, 2)
                            Dim medTot As Decimal = Math.Round(med * pmedp, 2)
                            ' Unlike the other two parts, this rate is a fixed constant rather
                            ' than a setting. A 200.00 BaseMedAdd gives 1.80.
                            Dim medAddTot As Decimal = Math.Round(add09 * 0.009D, 2)

                            ' Example: ssTot 62.00 + medTot 14.50 + medAddTot 1.80 gives a total
                            ' of 78.30 for that payroll date.
                            Dim total As Decimal = ssTot + medTot + medAddTot

                            ' The day number is worked out in 2024, a leap year, so every date
                            ' gets the same slot whatever the real year. Feb 29 is 60, Mar 1 is
                            ' always 61 and Dec 31 is always 366, which fits the 366 upper bound
                            ' of Fi.
                            Dim dnum As Integer = (New Date(2024, fec.Month, fec.Day)).DayOfYear
                            ' The slot is overwritten, not added to. The GROUP BY already gives
                            ' one row per date string.
                            Fi(dnum) = total
                        End While

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' 255 is the failure value that callers of this method can test in answer.
            answer = 255
            RenvoDor.Show("Error preparando las obligaciones diarias de la 943-A: " & ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the ready-made AimPr\DocFile.pdf through the Imprimir control. If that file is
    ''' absent, only the FaltaArchivoPDF message is shown and nothing is printed or deleted.
    ''' </summary>
    Private Sub PrintThisFiles()
        FileToOpen = AppDir & "AimPr\DocFile.pdf"
        If Not IO.File.Exists(FileToOpen) Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            ' Open and save paths are set to the same file, so the control works on DocFile.pdf
            ' directly.
            FileToSave = FileToOpen
            With Imprimir
                .InitializePDFControl()
                .ProgressBar1.Value = 100
                Imprimir.PrintNow()
            End With

            ' After printing, any DocNum1.pdf and DocNum2.pdf in the same folder are removed. The
            ' Exists checks mean a missing file is simply skipped.
            If IO.File.Exists(AppDir & "AimPr\DocNum1.pdf") Then IO.File.Delete(AppDir & "AimPr\DocNum1.pdf")
            If IO.File.Exists(AppDir & "AimPr\DocNum2.pdf") Then IO.File.Delete(AppDir & "AimPr\DocNum2.pdf")
        End If
    End Sub

    ''' <summary>
    ''' Extracts the two-page Spanish 944 template, writes values from the Contribuciones944 form
    ''' onto it at fixed page coordinates, and prints it. Every drawing call takes its text from b
    ''' and its position from cux/cuy, so all three are set before each call. The progress bar moves
    ''' 10, 20, 40, 60, 80, 100 as the sections finish.
    ''' </summary>
    Public Sub Print944PR2026_SP(ByVal frm As Contribuciones944)
        FileToOpen = "Forma 944 SP Page 1 and 2.pdf"
        ' The template PDF is extracted from the archive file into the working folder under the
        ' name in FileToOpen.
        UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        'Jalar la forma para imprimir
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' A value of 255 in answer is taken to mean the template is not available, and no drawing
        ' is attempted.
        If answer = 255 Then
            'el archivo no existe.
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else

            With Imprimir
                ' Page type and zero margins are assigned before InitializePDFControl runs, so
                ' that call sees them.
                PTy = 1
                MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
                .InitializePDFControl()
                .ProgressBar1.Value = 10

                '---------------Pagina 1----------------------------
                'asignación
                .PdfPrinter.Document.CurrentPageNo = 1
                'Tax ID
                c = Replace(SSFormatP(SysDatos.sNumPatSS), "-", "")
                ' X positions of the nine Tax ID boxes on page 1. The wider step from 235 to 270
                ' matches the gap after the second digit in the printed boxes.
                Dim gx() As Integer = {214, 235, 270, 292, 314, 335, 357, 378, 400}
                cuy = 75
                Dim gy As Integer
                For gy = 0 To 8
                    cux = gx(gy)
                    ' The dashes are stripped first, so each box gets one character. For
                    ' "66-0123456", c is "660123456" and box 3 at x=270 gets "0". If the ID is
                    ' shorter than nine characters, Mid returns "" and the remaining boxes are
                    ' left blank.
                    b = Mid(c, gy + 1, 1)
                    .PrintText2()
                Next
                'nombre
                b = SysDatos.sNombrePat
                cuy = 93
                cux = 220
                .PrintText2()
                'direccion
                cuy = 129
                b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                cux = 91
                .PrintText2()

                'Ciudad
                cuy = 159
                b = Trim(SysDatos.sCiudadP)
                cux = 91
                .PrintText2()

                'Pais
                b = Trim(SysDatos.sPaisP)
                ' Country and zip are printed on the same row as the city, because cuy is still
                ' 159.
                cux = 290
                .PrintText2()

                'Zip
                b = SysDatos.sZipP
                ' The zip is passed through ZipChange before it is printed at x=335.
                AimFunctions.ZipChange(b)
                cux = 335
                .PrintText2()

                .ProgressBar1.Value = 20
                'puras ceros
                If frm.un28.Value = 0 AndAlso frm.un31.Value = 0 AndAlso frm.un55.Value = 0 Then
                    'marcar x puras ceros
                    b = "x"
                    cuy = 318
                    cux = 482
                    .PrintText()
                End If

                ' cu0, cu1 and cu2 hold the x of the three amount columns on page 1. They are
                ' given new values on page 2.
                cu0 = 203
                cu1 = 358
                cu2 = 486
                cuy = 362
                cux = cu0
                b = FormatNumber(frm.un28.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 362
                cux = cu1
                b = FormatNumber(frm.un30.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 412
                cux = cu0
                b = FormatNumber(frm.un31.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 412
                cux = cu1
                b = FormatNumber(frm.un33.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 441
                cux = cu0
                b = FormatNumber(frm.un55.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 441
                cux = cu1
                b = FormatNumber(frm.un57.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()

                cuy = 475
                cux = cu2
                b = FormatNumber(frm.un34.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 499
                cux = cu2
                b = FormatNumber(frm.un34.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()
                cuy = 523
                cux = cu2
                b = FormatNumber(frm.un35.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()

                cuy = 547
                cux = cu2
                b = FormatNumber(frm.un36.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()

                cuy = 601
                cux = cu2
                b = FormatNumber(frm.un36.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()

                cuy = 629
                cux = cu2
                b = FormatNumber(frm.un37.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()

                cuy = 655
                cux = cu2
                b = FormatNumber(frm.un38.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight2()

                'ack
                If frm.un39.Value > 0 Then
                    ' The amount and its check box are written only when un39 is positive. If both
                    ' rbA1 and rbA2 are checked, both boxes get an x.
                    cuy = 678 : cux = 280 'columna 4
                    b = FormatNumber(frm.un39.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    .PrintAlignRight2()
                    If frm.rbA1.Checked = True Then
                        b = "x"
                        cuy = 678
                        cux = 434  'columna 5
                        .PrintText()
                    End If
                    If frm.rbA2.Checked = True Then
                        b = "x"
                        cuy = 678
                        cux = 524  'columna 6
                        .PrintText()
                    End If
                End If

                'sumisión: pagina 1
                If Val(Strings.Left(frm.lbNumSom.Text, 5)) > 0 Then
                    ' The submission banner is written only when the first five characters of
                    ' lbNumSom give a positive Val. "12345678" gives 12345. Text that starts with
                    ' a letter gives 0, so no banner is printed.
                    .PrintWater()
                    cux = 20 : cuy = 19
                    b = "Fecha Radicación: " & frm.lbNumSomN.Text
                    ' The date and the submission number go on two small lines at the top left,
                    ' y=19 and y=26.
                    .PrintReduceText(6)
                    cuy = 26
                    b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                    .PrintReduceText(6)
                End If
                '----------------------------------FIN DE LA PAGINA 1-----------------------------------------

                .ProgressBar1.Value = 40
                '---------------Pagina 2----------------------------
                'asignación
                .PdfPrinter.Document.CurrentPageNo = 2
                'nombre del patrono
                b = SysDatos.sNombrePat
                cuy = 47
                cux = 40
                .PrintText2()
                'TaxId
                b = SSFormatP(SysDatos.sNumPatSS)
                ' Page 2 prints the Tax ID formatted, dashes kept, as a single string, unlike the
                ' boxed digits on page 1.
                cuy = 47
                cux = 410
                .PrintText2()
                'Escoger 1 de las dos, depende del depositante
                If CDec(frm.un36.Value) < 2500 Then
                    'mensual
                    b = "x"
                    ' The cut-off is 2500. For example, un36 of 2499.99 marks this row, while
                    ' 2500.00 marks the row at y=73.
                    cuy = 59
                    cux = 124
                    .PrintText()
                Else
                    'verificar cual dep. tratar.
                    b = "x"
                    cuy = 73
                    cux = 124
                    .PrintText()
                    ' The three-by-four table of amounts is filled only when
                    ' DeterminarDepositante944 returns False for the year. Otherwise only the x at
                    ' y=73 appears.
                    If frm.DeterminarDepositante944(AnoInUse) = False Then
                        ' cu0–cu3 are the x of the four columns and cu4–cu6 the y of the three
                        ' rows. un41–un43 go down the first column, un44–un46 the second, and so
                        ' on through un50–un52.
                        cu0 = 121
                        cu1 = 230
                        cu2 = 363
                        cu3 = 484
                        cu4 = 142
                        cu5 = 172
                        cu6 = 202
                        b = FormatNumber(frm.un41.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu4
                        cux = cu0
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un42.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu5
                        cux = cu0
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un43.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu6
                        cux = cu0
                        .PrintAlignRight2()

                        b = FormatNumber(frm.un44.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu4
                        cux = cu1
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un45.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu5
                        cux = cu1
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un46.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu6
                        cux = cu1
                        .PrintAlignRight2()
                        'Requisito empleado
                        b = FormatNumber(frm.un47.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu4
                        cux = cu2
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un48.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu5
                        cux = cu2
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un49.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu6
                        cux = cu2
                        .PrintAlignRight2()
                        'total deposito
                        b = FormatNumber(frm.un50.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu4
                        cux = cu3
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un51.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu5
                        cux = cu3
                        .PrintAlignRight2()
                        b = FormatNumber(frm.un52.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        cuy = cu6
                        cux = cu3
                        .PrintAlignRight2()

                        'total
                        b = FormatNumber(frm.un53.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        ' The grand total sits below the table, in the last column's x (484).
                        cuy = 232
                        cux = 484
                        .PrintAlignRight2()
                    End If
                End If

                .ProgressBar1.Value = 60

                'parte media
                If frm.ck0.Checked Then
                    ' When ck0 is set, the status box is marked and the operations date from
                    ' mFechaOpe is printed under it.
                    cuy = 290 : cux = 511  'status 3
                    b = "x"
                    .PrintText()

                    b = frm.mFechaOpe.Text
                    b = AimFunctions.FormatFecha(b)
                    cuy = 305 : cux = 235   'Patron ceased operations
                    .PrintText()
                End If

                'repatriacion de dinero
                If frm.ck3.Checked Then
                    cuy = 356 : cux = 69
                    b = "x"
                    .PrintText()

                    'nombre de la persona
                    cuy = 363 : cux = 180
                    b = frm.tbPerCont.Text
                    .PrintText()
                    'telefono
                    b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0)
                    cux = 438
                    .PrintText()

                    'Personal Identification Number (PIN)
                    c = frm.mPerPin.Text
                    cuy = 386
                    ' X positions of the five PIN boxes. Each box gets one character of mPerPin,
                    ' and a shorter PIN leaves the trailing boxes empty.
                    Dim pinX() As Integer = {476, 497, 519, 541, 563}
                    Dim k As Integer
                    For k = 0 To 4
                        cux = pinX(k)
                        b = Mid(c, k + 1, 1)
                        .PrintText()
                    Next
                Else
                    ' Without ck3, only the box at y=401 is marked and no contact data or PIN is
                    ' printed.
                    b = "x"
                    cuy = 401 : cux = 69
                    .PrintText()
                End If

                'autoriza cc
                If frm.rbF1.Checked Then
                    'determinar quien firma
                    cuy = 471 : cux = 410
                    ' rbF1 and rbF2 print to the same three positions at x=410/438. The contact
                    ' person's data comes from here and the owner's data from the rbF2 block.
                    b = frm.tbPerCont.Text
                    .PrintText()
                    'Tipo de persona de contacto
                    cuy = 495 : cux = 410
                    b = frm.tbPerPos.Text
                    .PrintText()
                    'telefono
                    b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0)
                    cuy = 519 : cux = 438
                    .PrintText()
                End If

                'autoriza dueño
                If frm.rbF2.Checked Then
                    'determinar quien firma
                    b = frm.tbDuenoRep.Text
                    cuy = 471 : cux = 410
                    .PrintText()
                    'Titulo
                    b = frm.tbDuenoTit.Text
                    cuy = 495 : cux = 410
                    .PrintText()
                    'telefono
                    b = AimFunctions.FormatTel(frm.mDuenoTel.Text, 0)
                    cuy = 519 : cux = 438
                    .PrintText()
                End If

                'Fecha de autorización
                If frm.ck4.Checked AndAlso Trim(frm.mFechaImp.Text) <> "" Then
                    ' The date is taken from mFechaImp only when ck4 is set and the field isn't
                    ' blank. In every other case today's date in MM/dd/yyyy form is used.
                    c = frm.mFechaImp.Text
                    b = AimFunctions.FormatFecha(c)
                Else
                    b = Format(Today, "MM/dd/yyyy")
                End If
                cuy = 518 : cux = 122
                .PrintText()
                '----------------------------FIN DE LA PARTE MEDIA------------------------------

                .ProgressBar1.Value = 80

                ' The preparer section is filled only when rbE1 or rbE2 is checked. Its name,
                ' address, phone, city, country and zip come from FilesDef.DatosPrep, not from the
                ' form.
                If frm.rbE1.Checked = True OrElse frm.rbE2.Checked = True Then
                    'Si se trata del preparador y/o del Rep.Patr. mostrar su fecha,
                    'el nombre y el "x"
                    b = FilesDef.DatosPrep.EspNom
                    cuy = 560 : cux = 155
                    .PrintText()
                    'Marcar el titulo
                    If frm.rbE2.Checked = True Then
                        ' The PTIN is printed only for rbE2.
                        b = frm.tbNumPtin.Text
                        cuy = 560 : cux = 459
                        .PrintText()
                    End If
                    ' When ck4 is checked, this date comes from mFechaImp. Otherwise it is today's
                    ' date.
                    If frm.ck4.Checked Then
                        c = frm.mFechaImp.Text
                        b = AimFunctions.FormatFecha(c)
                    Else
                        b = Format(Today, "MM/dd/yyyy")
                    End If
                    cuy = 583 : cux = 459
                    .PrintText()
                    'Contadores
                    If Not FilesDef.DatosPrep.EspCProp Then
                        'Nombre del patrono si preparador no es patrono
                        b = FilesDef.DatosPrep.EspNomPatr
                        ' When EspCProp is not set, the employer line carries EspNomPatr and the
                        ' formatted EspSSPatr at x=459.
                        cuy = 608 : cux = 155
                        .PrintText()
                        b = AimFunctions.SSFormatP(FilesDef.DatosPrep.EspSSPatr)
                        cuy = 608 : cux = 459
                        .PrintText()

                    Else
                        ' When EspCProp is set, the box at x=566 is marked and the preparer's own
                        ' name is repeated on the employer line. No SS number is printed.
                        b = "x"
                        cuy = 540 : cux = 566
                        .PrintText2()
                        b = FilesDef.DatosPrep.EspNom   'si el preparador es patrono
                        cuy = 608 : cux = 155
                        .PrintText()
                    End If
                    'dirección principal
                    b = Trim(FilesDef.DatosPrep.EspDir1 & " " & FilesDef.DatosPrep.EspDir2)
                    cuy = 632 : cux = 155
                    .PrintText()
                    'telefono
                    b = FilesDef.DatosPrep.EspTel
                    cuy = 632 : cux = 459
                    .PrintText()
                    'ciudad
                    b = FilesDef.DatosPrep.EspMun
                    cuy = 656 : cux = 155
                    .PrintText()
                    b = FilesDef.DatosPrep.EspPais
                    cux = 364
                    .PrintText()
                    'zip
                    b = FilesDef.DatosPrep.EspZip
                    ' Here the value returned by ZipChange is the one assigned to b and printed at
                    ' x=459.
                    b = AimFunctions.ZipChange(b)
                    cux = 459
                    .PrintText()
                End If

                'sumisión: pagina 2
                If Val(Strings.Left(frm.lbNumSom.Text, 5)) > 0 Then
                    ' The page-1 banner is repeated here because CurrentPageNo is now 2. It uses
                    ' the same positions and the same Val test.
                    .PrintWater()
                    cux = 20 : cuy = 19
                    b = "Fecha Radicación: " & frm.lbNumSomN.Text
                    .PrintReduceText(6)
                    cuy = 26
                    b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                    .PrintReduceText(6)
                End If

                ' PrintNow sends both pages to the printer once all the text has been placed.
                .ProgressBar1.Value = 100
                '-------------------------------------
                .PrintNow()

            End With
        End If
    End Sub
End Module
