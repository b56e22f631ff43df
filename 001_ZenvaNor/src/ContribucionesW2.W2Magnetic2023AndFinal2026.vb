Imports Infragistics.Win.UltraWinGrid

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the closing RT, RU, RV and RF records from totals kept in Variables. Each record is
    ''' one Print line, so the order of the appends is the field layout, and every amount is loaded
    ''' into Variables.rv just before ParseCantidad15 formats it.
    ''' </summary>
    Private Sub Final2026()
        vl = "RT"
        ' Str puts a leading space before a non-negative number and Trim removes it. Prefixing
        ' seven zeros and keeping the right seven characters gives a fixed width: valy = 42 gives
        ' "000000042" and then "0000042". A count of more than seven digits keeps only its last
        ' seven.
        Variables.valor = "0000000" & Trim(Str(Variables.valy))
        Variables.rv = aRight(Variables.valor, 7)
        vl = vl & Variables.rv
        vl = vl & New String("0", 30)
        ' The sum is stored back into ValCalT1, so fields 2 and 4 both carry ValCalT1 plus
        ' commissions, concessions and tips, not the original ValCalT1.
        Variables.ValCalT1 = Variables.ValCalT1 + Variables.TTComisiones _
        + Variables.TTConcesiones + Variables.TTPropinas
        Variables.rv = Variables.ValCalT1 'Campo 2
        ' ParseCantidad15 reads and rewrites Variables.rv in place. The result has to be appended
        ' before rv is loaded with the next amount.
        ParseCantidad15()
        vl = vl & Variables.rv

        Variables.rv = Variables.TTsSA 'campo 3

        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.ValCalT1 'campo 4
        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.TTMedicaR  'campo 5
        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.TTPropinas 'campo 6
        ParseCantidad15()
        vl = vl & Variables.rv
        ' Runs of zeros fill amount fields that are reported as zero. Their lengths are multiples
        ' of 15, so the fields after them stay in position.
        vl = vl & New String("0", 180)
        Variables.rv = Variables.TTCubSalT  'campo 14
        ParseCantidad15()
        vl = vl & Variables.rv
        vl = vl & New String("0", 90)
        vl = vl & New String("0", 15)
        ' The trailing spaces pad the record to its fixed length, and CrLf makes each Print call
        ' one line of the file.
        vl = vl & Space(98) & vbCrLf
        Print(Fi, vl)
        ' RU opens with the same seven-digit count as RT, followed mostly by zero-filled amounts
        ' and blank fields.
        vl = "RU"
        Variables.valor = "0000000" & Trim(Str(Variables.valy))
        Variables.rv = aRight(Variables.valor, 7)
        vl = vl & Variables.rv 'C3-9
        vl = vl & New String("0", 120)
        vl = vl & Space(15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 45)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 15)
        vl = vl & Space(15)
        Variables.rv = Variables.valcal18

        ParseCantidad15()
        vl = vl & Variables.rv 'campo 20

        Variables.rv = Variables.TTComisiones  'campo 21
        ParseCantidad15()
        vl = vl & Variables.rv

        Variables.rv = Variables.TTConcesiones  'campo22
        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.TTPropinas 'campo 23
        ParseCantidad15()
        vl = vl & Variables.rv

        ' Field 24 adds fields 20 to 23 here instead of reusing ValCalT1, because it starts from
        ' valcal18. For example, 1000 + 200 + 50 + 25 gives 1275.
        Variables.b = Variables.valcal18 + Variables.TTComisiones +
       Variables.TTConcesiones + Variables.TTPropinas  'campo 24
        Variables.rv = Variables.b
        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.TTIncTax  'campo 25
        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.TTFondoRetiro 'campo 26
        ParseCantidad15()
        vl = vl & Variables.rv
        vl = vl & New String("0", 30)
        vl = vl & Space(23) & vbCrLf
        Print(Fi, vl)
        vl = "RV"
        ' The voice telephone text goes through TrimToSpace with width 10, and its result is what
        ' gets appended.
        Variables.rv = mTelVoz.Text
        Variables.c = TrimToSpace(Variables.rv, 10)
        vl = vl & Variables.c
        vl = vl & Space(20)
        Variables.rv = Variables.TTGastoRem  'campo 3
        ParseCantidad15()
        vl = vl & Variables.rv
        Variables.rv = Variables.TTPlanCua  'Campo 4
        ParseCantidad15()
        vl = vl & Variables.rv

        ' A zero or negative ValCalT6 is written as 15 literal zeros without being formatted, so
        ' such a value never reaches ParseCantidad15.
        If Variables.ValCalT6 > 0 Then
            Variables.rv = Variables.ValCalT6 'campo 5
            ParseCantidad15()
        Else
            Variables.rv = New String("0", 15)
        End If
        vl = vl & Variables.rv
        vl = vl & New String("0", 30)
        Variables.rv = Variables.TTCubSalT     'campo7
        ParseCantidad15()
        vl = vl & Variables.rv
        vl = vl & New String("0", 15)
        vl = vl & Space(375) & vbCrLf

        Print(Fi, vl)
        ' RF is the last record: five spaces, then the count padded to nine digits (42 becomes
        ' "000000042"), then blanks to the full width.
        vl = "RF"
        vl = vl & Space(5)
        Variables.valor = "000000000" & Trim(Str(Variables.valy))
        Variables.rv = aRight(Variables.valor, 9)
        vl = vl & Variables.rv
        vl = vl & Space(496) & vbCrLf

        Print(Fi, vl)
        ' NSer is copied back into tbNumInic. The register and total accumulators are cleared so
        ' the next run starts from zero, and Fder goes in Variables.b for the FinExpRegular
        ' message.
        tbNumInic.Text = NSer
        ClearRegVar()
        ClearTotVar()
        Variables.b = Fder
        Variables.MsgId = "FinExpRegular"
        ErrMsgDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs the whole export. It prepares the parameters, writes the RA and RE header records,
    ''' loads the rates in force at year end, walks every grid row through the employee writer for
    ''' AnoInUse, and then writes the closing records for that year. Every exit goes through L2.
    ''' </summary>
    Private Sub W2MagneticoIRS23CMD()
        Dim a As Integer
        SetParaMagnetico()
        ' An answer of 255 from SetParaMagnetico stops the export. It is reset to 0 first so later
        ' dialogs do not see it, and the jump to L2 still closes the file.
        If Variables.answer = 255 Then
            Variables.answer = 0
            GoTo L2
        End If
        Variables.flagg = 0
        ClearRegVar()
        ClearTotVar()
        Try
            W2MagneticoIRS2023Part1()
        ' The date is built as year plus "1231": an AnoInUse of 2025 gives "20251231".
        ' ReadPorcientosSegunFecha reads by that date.
        Variables.f = CStr(Variables.AnoInUse) & "1231"
        ReadPorcientosSegunFecha()
        ' The closing records write valy and valcal18, so both are set to zero before the employee
        ' pass begins.
        Variables.valy = 0
        CleanValcals()
        ProcessDialog.Dispose()
        Variables.valcal18 = 0

        ProcessDialog.ShowProcess()
        ProcessDialog.Refresh()

            With ug3
                If .Rows.Count > -1 Then
                    Dim Row As UltraGridRow
                    For Each row In .Rows
                        ' The row's Index is used to reach it again through .Rows. Cell 0 goes
                        ' into v so the error message can name the row that failed.
                        Variables.i2 = row.Index
                        v = .Rows(Variables.i2).Cells(0).Value
                        ' At most one employee writer runs per row, chosen by AnoInUse. For years
                        ' other than 2023, 2024 and 2025, no employee writer runs.
                        If Variables.AnoInUse = 2025 Then SetCadaEmpleado2025W2()
                        If Variables.AnoInUse = 2024 Then SetCadaEmpleado2024W2()
                        If Variables.AnoInUse = 2023 Then SetCadaEmpleado2023W2()
                        ' An employee writer signals a failure by setting answer to 255. The
                        ' export then shows the name and cell 0 and jumps to L2, so no closing
                        ' records are written.
                        If Variables.answer = 255 Then
                            Variables.valor = Nn & " " & Np
                            Variables.b = v
                            Variables.MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            Variables.answer = 0
                            GoTo L2
                        End If
                        ' DoEvents lets the progress dialog process input between rows. flagg, set
                        ' to 0 before the pass, ends the export as cancelled when it equals 1.
                        Application.DoEvents()
                        If Variables.flagg = 1 Then
                            Variables.answer = 0
                            Variables.MsgId = "W2MagCancelado"
                            ErrMsgDialog.ShowDialog()
                            GoTo L2
                        End If
                        a = 390
                    Next
                    ' The closing records follow AnoInUse: 2024 and later use Final2024, and 2023
                    ' uses Final2021.
                    If Variables.AnoInUse >= 2024 Then Final2024()
                    If Variables.AnoInUse = 2023 Then Final2021()
                End If
            End With

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
' L2 is the single exit. Normal completion, an abort, a cancel and the Catch all reach
' FileClose and the dialog disposal.
L2:     a = 410

        FileClose(Fi)
        ProcessDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the RA submitter record and then the RE employer record, which must come before any
    ''' employee record. The submitter fields come from the form; the employer name and address come
    ''' from FilesDef.SysDatos.
    ''' </summary>
    Private Sub W2MagneticoIRS2023Part1()
        ProcessDialog.Label1.Text = "Ejecutando Inicio Variables"
        Refresh()

        vl = "RA"
        vl = vl & mNumPat.Text

        Variables.valor1 = tbPin.Text
        TrimToSpace(Variables.valor1, 8)
        vl = vl & Variables.valor1
        vl = vl & "1487"
        vl = vl & Space(5)

        ' When WFID is present, a "1" flag comes before the value. When it is absent, "0" plus six
        ' spaces keeps the same width.
        If Trim(tbWFID.Text) <> "" Then
            vl = vl & "1"
            Variables.valor1 = tbWFID.Text
            Variables.x = CLng(AimFunctions.TrimToSpace(Variables.valor1, 6))
            vl = vl & Variables.valor1
        Else
            vl = vl & "0" & Space(6)
        End If
        vl = vl & "99"
        Variables.valor1 = tbName.Text
        Variables.c = TrimToSpace(Variables.valor1, 57)
        vl = vl & Variables.c
        Variables.valor1 = Trim(tbDir1.Text)
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = Trim(tbDir2.Text)
        ' An empty second address line is written as "." so the field is never entirely blank.
        If Trim(Variables.valor1) = "" Then
            Variables.valor1 = "."
        End If
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = tbCiudad.Text 'ciudad   C29-C34
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = tbPais.Text 'estado
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 2)
        vl = vl & Variables.c
        Variables.b = mZipcode.Text
        ' ZipSeparate returns the first zip part and leaves the second in Variables.b1, so b1 has
        ' to be read straight after the call and before the next ZipSeparate.
        ba = AimFunctions.ZipSeparate(Variables.b)
        bb = Variables.b1

        vl = vl & ba
        vl = vl & bb
        vl = vl & Space(45)
        ' The name and address block is written a second time in the RA record, from the same
        ' fields.
        Variables.valor1 = tbName.Text
        Variables.c = TrimToSpace(Variables.valor1, 57)
        vl = vl & Variables.c
        Variables.valor1 = Trim(tbDir1.Text)
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = Trim(tbDir2.Text)
        If Trim(Variables.valor1) = "" Then Variables.valor1 = "."
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = tbCiudad.Text 'ciudad   C29-C34
        Variables.valor1 = ParseEspChar(Variables.valor1)
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = tbPais.Text 'estado
        Variables.c = TrimToSpace(Variables.valor1, 2)
        vl = vl & Variables.c
        Variables.b = mZipcode.Text
        ba = AimFunctions.ZipSeparate(Variables.b)
        bb = Variables.b1

        vl = vl & ba
        vl = vl & bb
        vl = vl & Space(45)
        Variables.valor1 = tbPers.Text
        Variables.c = TrimToSpace(Variables.valor1, 27)
        vl = vl & Variables.c
        Variables.valor1 = mPerTel.Text
        Variables.c = TrimToSpace(Variables.valor1, 15)
        vl = vl & Variables.c
        Variables.valor1 = tbPerExt.Text
        Variables.c = TrimToSpace(Variables.valor1, 5)
        vl = vl & Variables.c
        vl = vl & Space(3)
        Variables.valor1 = tbEmail.Text
        Variables.c = TrimToSpace(Variables.valor1, 40)
        vl = vl & Variables.c
        vl = vl & Space(3)
        Variables.valor1 = mPerFax.Text
        Variables.c = TrimToSpace(Variables.valor1, 10)
        vl = vl & Variables.c
        vl = vl & "2"
        ' The index is shifted by one and mapped to a letter: index 0 gives "A", index 2 gives b =
        ' 3 and "S", and index 4 gives "O".
        Variables.b = cbs2.SelectedIndex
        Variables.b = Variables.b + 1
        Variables.valor1 = " "
        If Variables.b = 1 Then Variables.valor1 = "A"
        If Variables.b = 2 Then Variables.valor1 = "L"
        If Variables.b = 3 Then Variables.valor1 = "S"
        If Variables.b = 4 Then Variables.valor1 = "P"
        If Variables.b = 5 Then Variables.valor1 = "O"
        vl = vl & Variables.valor1
        vl = vl & Space(12) & vbCrLf
        Print(Fi, vl)
        ProcessDialog.Label1.Text = "Ejecutando Inicio Récord Empleado"
        Refresh()
        vl = "RE"
        ' The RE record starts with the year as its digits, for example "RE2025".
        vl = vl & Variables.AnoInUse
        ' The checked radio button picks one character: rb01 writes a space, and rb02 to rb04
        ' write "1" to "3".
        If rb01.Checked = True Then Variables.valor1 = " "
        If rb02.Checked = True Then Variables.valor1 = "1"
        If rb03.Checked = True Then Variables.valor1 = "2"
        If rb04.Checked = True Then Variables.valor1 = "3"
        vl = vl & Variables.valor1
        Variables.rv = ParseChar(mNumPat.Text, "-")
        vl = vl & Variables.rv
        ' The result of ParseChar is written, and when rb02 is checked it is written again in the
        ' next field. Otherwise nine spaces keep that field's width.
        If rb02.Checked = True Then
            Variables.valor1 = Variables.rv
        Else
            Variables.valor1 = Space(9)
        End If
        vl = vl & Variables.valor1
        Variables.valor1 = "0"
        ' ck2 becomes a single "1" or "0" flag.
        If ck2.Checked = True Then Variables.valor1 = "1"
        vl = vl & Variables.valor1
        vl = vl & Space(13)
        Variables.valor1 = FilesDef.SysDatos.sNombrePat
        Variables.c = TrimToSpace(Variables.valor1, 57)
        vl = vl & Variables.c
        Variables.valor1 = FilesDef.SysDatos.sDir1P
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = FilesDef.SysDatos.sDir2P
        If Variables.valor1 = "" Then Variables.valor1 = "."
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        Variables.valor1 = FilesDef.SysDatos.sCiudadP
        Variables.c = TrimToSpace(Variables.valor1, 22)
        vl = vl & Variables.c
        ' Two spaces are added before the first two characters are kept, so the state field is
        ' always exactly two wide: "PR" stays "PR", and an empty value gives two spaces.
        Variables.valor1 = FilesDef.SysDatos.sPaisP & Space(2)
        Variables.valor1 = Mid(Variables.valor1, 1, 2)
        vl = vl & Variables.valor1
        Variables.b = FilesDef.SysDatos.sZipP
        ba = AimFunctions.ZipSeparate(Variables.b)
        bb = Variables.b1

        vl = vl & ba
        vl = vl & bb

        vl = vl & Space(1)
        vl = vl & Space(44)

        ' The cbs3 index maps in order to R, A, H, M, Q and F.
        If cbs3.SelectedIndex = 0 Then Variables.valor1 = "R"
        If cbs3.SelectedIndex = 1 Then Variables.valor1 = "A"
        If cbs3.SelectedIndex = 2 Then Variables.valor1 = "H"
        If cbs3.SelectedIndex = 3 Then Variables.valor1 = "M"
        If cbs3.SelectedIndex = 4 Then Variables.valor1 = "Q"
        If cbs3.SelectedIndex = 5 Then Variables.valor1 = "F"
        vl = vl & Variables.valor1
        vl = vl & "P"
        vl = vl & "0"

        Variables.valor1 = tbPers.Text
        Variables.c = TrimToSpace(Variables.valor1, 27)
        vl = vl & Variables.c
        Variables.valor1 = mPerTel.Text
        Variables.c = TrimToSpace(Variables.valor1, 15)
        vl = vl & Variables.c
        Variables.valor1 = tbPerExt.Text
        Variables.c = TrimToSpace(Variables.valor1, 5)
        vl = vl & Variables.c
        Variables.valor1 = mPerFax.Text
        Variables.c = TrimToSpace(Variables.valor1, 10)
        vl = vl & Variables.c
        Variables.valor1 = tbEmail.Text
        Variables.c = TrimToSpace(Variables.valor1, 40)
        vl = vl & Variables.c


        ' Trailing spaces pad the RE record to its fixed length before the line ends.
        vl = vl & Space(194) & vbCrLf

        Print(Fi, vl)
    End Sub
End Class
