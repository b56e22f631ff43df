Imports ZenvaNor.FilesDef

Imports Infragistics.Win
Imports MySqlConnector
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid


Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one employee's block of the year-end listing: the name and address on the left, two
    ''' more values and the control number under them, then two label and amount column pairs. valy
    ''' counts the calls, so only the first call sets up the document and heading.
    ''' </summary>
    Private Sub PrintW2Listado()
        With Imprimir

            ' When valy is above zero, a record was already printed, so setup is skipped and the
            ' block goes straight onto the current page.
            If valy > 0 Then
            Else
                ' With FPrt set, the first page of FileToSave is appended and the page number is
                ' moved one past it before the heading, so the listing starts on a new page after
                ' the existing content. Otherwise the PDF control is initialized fresh.
                If FPrt Then
                    .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
                    f = "LISTADO DE W2 DEL AÑO " & AnoInUse
                    PrintHeadingListado()
                Else
                    .InitializePDFControl()
                    PrintHeadingListado()
                End If

            End If

            ' Joins Nn, Ni, Np and Nm with single spaces and skips the empty ones: Nn "ANA", Ni
            ' "", Np "RUIZ", Nm "" gives "ANA RUIZ".
            b = Nn
            If Ni <> "" Then
                b = Nn & " " & Ni
            End If
            If Np <> "" Then
                b = b & " " & Np
            End If
            If Nm <> "" Then
                b = b & " " & Nm
            End If

            ' Every column restarts at cy1 and steps down one valz per row. This method never
            ' changes cy1, so each record's position depends entirely on the value of cy1 when it
            ' is called.
            cuy = cy1
            cux = 18
            cuy = cuy + valz

            .PrintText()
            cuy = cuy + valz
            b = valor1
            ' Address lines longer than 26 characters go through PrintReduceText(7) instead of
            ' PrintText, so long values take the reduced form rather than the normal one.
            If Len(b) > 26 Then
                .PrintReduceText(7)
            Else
                .PrintText()
            End If

            cuy = cuy + valz
            b = valor2
            If Len(b) > 26 Then
                .PrintReduceText(7)
            Else
                .PrintText()
            End If
            b = valor3
            cuy = cuy + valz
            .PrintText()

            ' A non-blank bb is appended after a hyphen: valor4 "A", ba "123", bb "45" gives "A
            ' 123-45". A blank or all-space bb gives "A 123".
            If Trim(bb) <> "" Then
                b = valor4 & " " & ba & "-" & bb
            Else
                b = valor4 & " " & ba
            End If
            cuy = cuy + valz
            .PrintText()

            ' Second left column at x 168. It fills rows 1 and 2 with valor6 and valor9.
            cuy = cy1
            cux = 168

            b = valor6
            cuy = cuy + valz
            .PrintText()

            b = valor9
            cuy = cuy + valz
            .PrintText()

            b = "Número de Control : " & v1
            cux = 18
            ' After row 2 of the x 168 column, adding five valz lands on row 7 at x 18. That
            ' leaves row 6 empty below the address, which ends on row 5.
            cuy = cuy + valz + valz + valz + valz + valz
            .PrintText()

            ' The "Fecha Cese" line goes on row 8 and only when valor8 holds non-space text. The
            ' eight rows of labels and amounts fix the block's height either way.
            If Trim(valor8) <> "" Then
                b = "Fecha Cese " & valor8
                cux = 18
                cuy = cuy + valz
                .PrintText()
            End If
            ' First label column, rows 1 to 8. Its order must match the amounts printed at x 306,
            ' because labels and amounts are paired only by row position.
            cuy = cy1
            cux = 230
            b = "SUELDOS........................"
            cuy = cuy + valz
            .PrintText()

            b = "COMISIONES.................."
            cuy = cuy + valz
            .PrintText()

            b = "CONCESIONES.............."
            cuy = cuy + valz
            .PrintText()

            b = "PROPINAS......................"
            cuy = cuy + valz
            .PrintText()

            b = "SUELDOS SEG SOC......"
            cuy = cuy + valz
            .PrintText()

            b = "SEG SOC RETENIDO....."
            cuy = cuy + valz
            .PrintText()

            b = "SUELDOS MEDICARE..."
            cuy = cuy + valz
            .PrintText()

            b = "MEDICARE RETENIDO.."
            cuy = cuy + valz
            .PrintText()

            ' Amounts are right-aligned at x 306 with two decimals. Row 1 is valCal1, row 5
            ' valCal3 and row 7 TotSujMR, each under the matching label row.
            cuy = cy1
            cux = 306

            b = FormatNumber(valCal1, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            b = FormatNumber(TComisiones, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            b = FormatNumber(TConcesiones, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            b = FormatNumber(TPropinas, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            b = FormatNumber(valCal3, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            'SEGURO SOCIAL RETENIDO------------------------------------------------
            b = FormatNumber(TSegSocR, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            b = FormatNumber(TotSujMR, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            b = FormatNumber(TMedicaR, 2)
            cuy = cuy + valz
            .PrintAlignRight()

            ' Second label column at x 400, again rows 1 to 8, paired by row with the amounts at x
            ' 510.
            cuy = cy1
            cux = 400

            b = "INCOME TAX RETENIDO........."
            cuy = cuy + valz
            .PrintText()

            b = "GASTOS REEMBOLSADOS...."
            cuy = cuy + valz
            .PrintText()

            b = "SALARIOS EXENTOS..............."
            cuy = cuy + valz
            .PrintText()

            b = "FONDO DE RETIRO.................."
            cuy = cuy + valz
            .PrintText()

            b = "PLAN CUALIFICADO................"
            cuy = cuy + valz
            .PrintText()

            b = "COSTO CUB PLAN SALUD......"
            cuy = cuy + valz
            .PrintText()

            b = "DONATIVOS.............................."
            cuy = cuy + valz
            .PrintText()

            b = "AHORRA Y DUP DINERO........."
            cuy = cuy + valz
            .PrintText()

            ' Right-aligned amounts for the x 400 labels. Row 3, salarios exentos, comes from
            ' valCal6; the rest are the T totals.
            cuy = cy1
            cux = 510
            '----INCOME TAX RETENIDO
            b = FormatNumber(TIncTax, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------GASTOS REEMBOLSADOS
            b = FormatNumber(TGastoRem, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------SALARIOS EXENTOS
            b = FormatNumber(valCal6, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------FONDO DE RETIRO
            b = FormatNumber(TFondoRetiro, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------PLAN CUALIFICADO
            b = FormatNumber(TPlanCua, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------COSTO CUBIERTO PLAN
            b = FormatNumber(TCubSalT, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------DONATIVOS
            b = FormatNumber(TDonatiT, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            '------AHORRA Y DUPLICA DINERO
            b = FormatNumber(TAhoDupT, 2)

            cuy = cuy + valz
            .PrintAlignRight()

            ' One progress step per employee printed, so the bar's step count must match the
            ' number of calls.
            Imprimir.ProgressBar1.PerformStep()
            Imprimir.Refresh()

            ' Increments valy, so later calls skip the document and heading setup above.
            valy = valy + 1

        End With
    End Sub

    ''' <summary>
    ''' Loads the W2Info row for AnoInUse into the filing panel. Fields left empty after the read
    ''' are filled from SysDatos and DatosPrep, and then Panel5 is shown.
    ''' </summary>
    Private Sub AbrirPantallaProcesoMag()

        With Me
            ' Both combos start on their first item. That item stays selected when the stored code
            ' is missing or outside the mapped values.
            .cbs2.Text = .cbs2.Items(0)
            .cbs3.Text = .cbs3.Items(0)
            valor = ""
            valor1 = ""
            valor2 = ""
            valor3 = ""
            valor4 = ""
            valor5 = ""
            valor6 = ""
            valor7 = ""
            valor8 = ""

            valor = ""

            ' The year is passed as the @Ano parameter rather than concatenated into the SQL text.
            sql = "SELECT * FROM W2Info Where Ano=@Ano"

            Dim MyConn As New MySqlConnection(ConnString)

            Dim Command As MySqlCommand = MyConn.CreateCommand
            Command.CommandText = sql
            Command.Parameters.AddWithValue("@Ano", AnoInUse)

            MyConn.Open()
            rd = Command.ExecuteReader

            Try
                ' The result of Read is not checked. With no row for the year, the first rd.Item
                ' throws, the empty Catch swallows it, and every field stays at its default so the
                ' fallbacks below apply. Any other conversion error stops loading at that column
                ' in the same way.
                rd.Read()

                .tbPin.Text = rd.Item("W2PinNumber")
                .tbACode.Text = rd.Item("W2AccessCode")
                ' QuienPrepara "1" to "5" maps to cbs2 index 0 to 4.
                If rd.Item("QuienPrepara") = "1" Then
                    .cbs2.SelectedIndex = 0
                End If
                If rd.Item("QuienPrepara") = "2" Then
                    .cbs2.SelectedIndex = 1
                End If
                If rd.Item("QuienPrepara") = "3" Then
                    .cbs2.SelectedIndex = 2
                End If
                If rd.Item("QuienPrepara") = "4" Then
                    .cbs2.SelectedIndex = 3
                End If
                If rd.Item("QuienPrepara") = "5" Then
                    .cbs2.SelectedIndex = 4
                End If
                ' TipoPatrono "1" to "6" maps to cbs3 index 0 to 5.
                If rd.Item("TipoPatrono") = "1" Then
                    .cbs3.SelectedIndex = 0
                End If
                If rd.Item("TipoPatrono") = "2" Then
                    .cbs3.SelectedIndex = 1
                End If
                If rd.Item("TipoPatrono") = "3" Then
                    .cbs3.SelectedIndex = 2
                End If
                If rd.Item("TipoPatrono") = "4" Then
                    .cbs3.SelectedIndex = 3
                End If
                If rd.Item("TipoPatrono") = "5" Then
                    .cbs3.SelectedIndex = 4
                End If
                If rd.Item("TipoPatrono") = "6" Then
                    .cbs3.SelectedIndex = 5
                End If
                valor = rd.Item("W2NombreComp")
                valor1 = rd.Item("W2Dir1")
                valor2 = rd.Item("W2Dir2")
                valor3 = rd.Item("W2Ciudad")
                valor4 = rd.Item("W2Pais")
                valor5 = rd.Item("W2ZipCode")
                valor6 = rd.Item("W2TelCompania")
                valor7 = rd.Item("W2Extension")
                valor8 = rd.Item("W2NumSSPatronal")
                .tbPers.Text = rd.Item("PersonaContacto")
                .mPerTel.Text = rd.Item("TelContacto")
                .tbPerExt.Text = rd.Item("TelContactoExt")
                .mPerFax.Text = rd.Item("TelFaxContacto")
                .tbEmail.Text = rd.Item("W2EmailSS")
                .mEinAgente.Text = rd.Item("NumPatrAgente")
                ' EsAgente 1 to 4 checks rb01 to rb04. Any other value leaves all four as they
                ' were.
                If rd.Item("EsAgente") = 1 Then
                    .rb01.Checked = True
                End If
                If rd.Item("EsAgente") = 2 Then
                    .rb02.Checked = True
                End If
                If rd.Item("EsAgente") = 3 Then
                    .rb03.Checked = True
                End If
                If rd.Item("EsAgente") = 4 Then
                    .rb04.Checked = True
                End If
                ' Only a True value touches ck2. False never clears a check already set.
                If rd.Item("SometiendoNuevamente") = True Then
                    .ck2.Checked = True
                End If

                ' Takes the radio buttons and the check box out of the Tab order.
                .rb01.TabStop = False
                .rb02.TabStop = False
                .rb03.TabStop = False
                .rb04.TabStop = False
                .ck2.TabStop = False

                .tbWFID.Text = rd.Item("WFID")

            Catch
            Finally
                ' Runs on success or failure, so the reader and connection are always closed
                ' before the fallbacks run.
                rd.Close()
                MyConn.Close()
            End Try

            ' Each company field uses the stored W2Info value, or the SysDatos value when the
            ' stored one is empty: valor5 "" shows sZipP, and valor5 "00901" shows "00901".
            If valor = "" Then
                .tbName.Text = FilesDef.SysDatos.sNombrePat
            Else
                .tbName.Text = valor
            End If
            ' Both address lines always come from SysDatos; W2Dir1 and W2Dir2 read above are not
            ' shown here.
            .tbDir1.Text = SysDatos.sDir1P
            .tbDir2.Text = SysDatos.sDir2P

            If valor3 = "" Then
                .tbCiudad.Text = SysDatos.sCiudadP
            Else
                .tbCiudad.Text = valor3
            End If

            If valor4 = "" Then
                .tbPais.Text = FilesDef.SysDatos.sPaisP
            Else
                .tbPais.Text = valor4
            End If

            If valor5 = "" Then
                .mZipcode.Text = FilesDef.SysDatos.sZipP
            Else
                .mZipcode.Text = valor5
            End If

            If valor6 = "" Then
                .mTelVoz.Text = FilesDef.SysDatos.sTelVoz
            Else
                .mTelVoz.Text = valor6
            End If

            If valor7 = "" Then
                .tbTelExt.Text = FilesDef.SysDatos.sTelExt

            Else
                .tbTelExt.Text = valor7

            End If

            If valor8 = "" Then
                .mNumPat.Text = FilesDef.SysDatos.sNumPatSS

            Else
                .mNumPat.Text = valor8

            End If

            ' Contact fields still empty after the load take the DatosPrep values.
            If .tbPers.Text = "" Then
                .tbPers.Text = DatosPrep.PersonaContacto
            End If

            If .mPerFax.Text = "" Then
                .mPerFax.Text = DatosPrep.TelContactoFax & ""
            End If

            ' An empty contact phone brings in both the phone and the extension from DatosPrep,
            ' replacing any stored extension.
            If .mPerTel.Text = "" Then
                .mPerTel.Text = DatosPrep.TelContactoVox & ""
                .tbPerExt.Text = DatosPrep.TelContactoExt

            End If

            ' Brings Panel5 above the other controls and starts input at the employer number.
            .Panel5.Visible = True
            .Panel5.BringToFront()
            .mNumPat.Focus()
        End With

    End Sub

    ''' <summary>
    ''' Incremental name search over ug2: each key release selects the first row whose first cell
    ''' starts with the typed text, while Enter or Tab hands off to TurnCodigoToUG3.
    ''' </summary>
    Private Sub tbNombre_KeyUp(sender As Object, e As KeyEventArgs) Handles tbNombre.KeyUp

        ' An empty box selects nothing.
        If Len(tbNombre.Text) = 0 Then
            ug2.Selected.Rows.Clear()
            Exit Sub
        End If

        ' Enter or Tab first requires tbNumInic to hold exactly 9 characters. Otherwise an error
        ' dialog is shown and the name is cleared so the search starts over.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If Len(tbNumInic.Text) <> 9 Then
                MsgId = "FaltaNumeroSerie"
                ErrMsgDialog.ShowDialog()
                ug2.Selected.Rows.Clear()
                tbNombre.Text = ""
                tbNombre.Focus()
                Exit Sub
            End If
            TurnCodigoToUG3()
            Exit Sub
        End If


        ' With no rows to search, the typed name and mBSegSoc are cleared.
        If ug2.Rows.Count = 0 Then
            mBSegSoc.Text = ""
            tbNombre.Text = ""
            tbNombre.Focus()
            Exit Sub
        End If

        With ug2
            If .Rows.Count > 0 Then
                Dim rw As UltraGridRow
                For Each rw In .Rows
                    i2 = rw.Index
                    Try
                        ' InStr equal to 1 means a prefix match: "MAR" matches "MARTINEZ" but not
                        ' "ANA MARTINEZ". The first match in row order wins, and its cells 0 and 2
                        ' go to valor and valor1.
                        If InStr(ug2.Rows(i2).Cells(0).Value, tbNombre.Text) = 1 Then
                            ug2.Selected.Rows.Clear()
                            ug2.Rows(i2).Selected = True
                            ug2.Rows(i2).Activate()
                            valor = ug2.Rows(i2).Cells(0).Value
                            valor1 = ug2.Rows(i2).Cells(2).Value
                            Exit Sub
                        End If
                    Catch
                        ' A failing cell comparison ends the search, leaving the current selection
                        ' as it is.
                        Exit Sub
                    End Try
                Next
            End If
            ' No row matched, so nothing stays selected.
            ug2.Selected.Rows.Clear()
        End With
    End Sub

    'SET UP FOR CHARACTER AND LETTERS----------------------------

    Private Sub SetChars2(sender As Object, e As EventArgs) Handles tbNombre.TextChanged, tbPin.TextChanged, tbName.TextChanged, tbACode.TextChanged,
            tbPais.TextChanged, tbPers.TextChanged, tbCiudad.TextChanged, tbDir2.TextChanged, tbDir1.TextChanged, tbPerExt.TextChanged, tbWFID.TextChanged,
            tbTelExt.TextChanged
        ' While FlagStart is set, text is accepted unfiltered, so values assigned during startup
        ' are not checked.
        If FlagStart Then
            Exit Sub
        End If

        Dim i As Integer = Len(sender.Text)
        If sender.text = "" Then
            Exit Sub
        End If
        ' Allowed codes are space (32), 44 to 57 (comma, hyphen, period, slash and digits) and
        ' uppercase A to Z (65 to 90). Lowercase and accented letters fall to Case Else.
        For x = 1 To i
            c = Mid(sender.Text, x, 1)
            bba = Asc(c)

            Select Case bba
                Case 32 'blank

                Case 44 To 57 'period number

                Case 65 To 90 'character
                ' Removes the disallowed character: "ABC1" followed by a typed "a" (97) goes back to
                ' "ABC1". Setting Text raises TextChanged again, so the shortened text is scanned
                ' anew.
                Case Else
                    b = sender.text
                    sender.text = b.Remove(x - 1, 1)
                    sender.SelectionStart = sender.MaxLength
                    Exit For
            End Select
        Next
    End Sub

    'SETUP FOR NUMBERS-------------------------

    Private Sub SetNumbers(sender As Object, e As EventArgs) Handles mZipcode.TextChanged, mTelVoz.TextChanged, mPerFax.TextChanged, mPerTel.TextChanged


        ' An answer of 156 skips all filtering, as does FlagStart.
        If answer = 156 Then
            Exit Sub
        End If
        If FlagStart Then
            Exit Sub
        End If

        Dim i As Integer = Len(sender.Text)
        If sender.text = "" Then
            Exit Sub
        End If
        ' Filtering runs only when the caret is at the end of the text, so edits made elsewhere in
        ' the field are not checked.
        If i <> sender.SelectionStart Then
            Exit Sub
        End If

        ' A doubled period anywhere removes the last character: "12.." becomes "12.".
        If InStr(sender.text, "..") > 0 Then
            b = sender.text
            sender.text = b.Substring(0, i - 1)
            sender.SelectionStart = sender.MaxLength
            Exit Sub
        End If
        For x = 1 To i
            c = Mid(sender.Text, x, 1)
            bba = Asc(c)
            Select Case bba
                ' Only a period and the digits 0 to 9 pass. The 48 here is also covered by the
                ' next case, so either case accepts zero.
                Case 46, 48 'a period or zero
                    Continue For

                Case 48 To 57 'number

                ' Any other character, the hyphen included, removes the last character and stops
                ' the scan: "787-" becomes "787".
                Case Else
                    b = sender.text
                    sender.text = b.Substring(0, i - 1)
                    sender.SelectionStart = sender.MaxLength
                    Exit For
            End Select
        Next
    End Sub


End Class
