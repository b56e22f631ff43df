Imports MySqlConnector
Imports nsoftware.InQB

Partial Public Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES DE logica"
    ''' <summary>
    ''' Fills ComboBox2 with the names of the QuickBooks bank accounts. When no account is found, or
    ''' any error occurs, it shows a message and sets answer to 6.
    ''' </summary>
    Private Sub SearchBankAccounts()

        Dim i As Integer
        Try
            ' Reset clears earlier query settings so the search runs only as a bank account query.
            Objsearch1.Reset()
            Objsearch1.QueryType = ObjsearchQueryTypes.qbtBankAccountQuery
            Objsearch1.Search()
            ComboBox2.Items.Clear()
            ' Each result's aggregate is loaded into Account1 so its type and name can be read.
            ' Account1 is reset first so no field from the previous result carries over.
            For i = 0 To Objsearch1.Results.Count - 1
                Account1.Reset()
                Account1.QBResponseAggregate = Objsearch1.Results(i).Aggregate
                ' Only accounts of bank type are added.
                If Account1.AccountType = AccountTypeTypes.atyBank Then
                    ComboBox2.Items.Add(Account1.AccountName)
                End If
            Next
            ' An empty list means the search worked but found no bank account, and this is treated
            ' like a failure, with answer 6.
            If ComboBox2.Items.Count < 1 Then
                MsgId = "QBWNoHayCuentaBanco"

                'No hay cuenta Bancaria
                ErrMsgDialog.ShowDialog()
                answer = 6
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception in the search or the loop ends here with the placeholder text and
            ' answer 6.
            ComboBox2.Text = "Ninguna Escogida aún"
            MsgId = "QBWAbrirsePrimero"

            'Ha ocurrido error
            ErrMsgDialog.ShowDialog()
            answer = 6
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Checks that the company open in QuickBooks matches the name saved in the OtraInfo table.
    ''' answer ends at 0 on a match and at 7 when the process must stop. When the user answers 1 on
    ''' a first export or on a mismatch, SalvarNombre is called.
    ''' </summary>
    Private Sub VerificarMismaCompania()
        ' Starts at 0 so that a caller sees 0 when every check passes.
        answer = 0
        Try
            ' If Get throws, control goes to the Catch, which clears ComboBox1, cancels the
            ' process and sets answer to 7.
            Company1.Get()
            Cname = UCase(Company1.CompanyName)
            c = Cname

        Catch
            ComboBox1.Items.Clear()
            ComboBox1.Text = ""
            ResetToNormal()

            Label8.Text = "Proceso Cancelado"
            MsgId = "QBWAbrirsePrimero"

            'Por Favor Abrir QuickBooks
            ErrMsgDialog.ShowDialog()
            answer = 7
            Exit Sub
        End Try

        f = UCase(SysDatos.sNombrePat)

        ProgressBar2.Value = 10

        sql = "SELECT * FROM OtraInfo"
        Dim conn As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = conn.CreateCommand
        ' Open is outside the Try, so a connection failure is not caught here and goes to the
        ' caller.
        conn.Open()
        cmd.CommandText = sql
        rd = AbrirLector(cmd)

        Try
            ' When OtraInfo has no rows, Read returns False and the Item access throws. An empty
            ' table therefore lands in the Catch that handles the first export.
            rd.Read()
            ' Rows are read in turn until one's NombreComp holds the current name.
            f = rd.Item("NombreComp")
            Do While f <> c AndAlso rd.Read()
                If IsDBNull(rd("NombreComp")) = False Then f = rd("NombreComp")
            Loop
            rd.Close()
            conn.Close()
        Catch ex As Exception
            ' The reader and connection are closed before the dialog, so nothing stays open while
            ' the user answers.
            rd.Close()
            conn.Close()
            MsgId = "ExpNoNingunaAntes"

            'La primera vez que exporta cualquier elemento para QuickBooks Windows
            ErrMsgDialog.ShowDialog()

            ' answer is read after the dialog closes. A value of 1 saves the current name and
            ' leaves; any other value stops the process with 7.
            If answer = 1 Then
                SalvarNombre()
                Exit Sub
            Else
                answer = 7
                Exit Sub
            End If
        End Try

        ' Compares the stored name with the upper-cased QuickBooks name. A match leaves answer at
        ' 0 and skips the dialog.
        If f <> c Then
            MsgId = "ExpNoLaMismaComp"

            'Esta compania
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                SalvarNombre()
                Exit Sub
            Else
                answer = 7
            End If
        End If
    End Sub

#End Region

#Region "FUNCIONES QUICKBOOKS"

    ''' <summary>
    ''' Creates the payroll accounts by name: fourteen of type other current liability and four of type
    ''' expense. These are the account names that EntradaDeJornal posts to.
    ''' </summary>
    Private Sub VerifyAndSetAccounts()
        ' Any failing Add jumps to VS1, whose Resume Next continues at the statement after the
        ' failing one. One rejected account therefore does not stop the rest.
        On Error GoTo VS1

        '*******************************************
        '** Setting info for the accounts in QB   **
        '*******************************************
        Account1.Reset()

        '*******************************************
        '** Setting the Other Current Liability in QB **
        '*******************************************
        Account1.AccountName = "Deducciones Adicionales"
        ' Account1 is reset only once above. Each Add uses the name and type set just before it,
        ' which overwrite the previous pair.
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Deducciones Fijas"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Ahorra y Dup tu Dinero"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Cubierta Salud Patronal"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Donativos Por Empleados"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Planes Cualificados"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Planes No Cualificados"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Seguro Choferil a Pagar"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Seguro Incapacidad a Pagar"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Income Tax retenido a Pagar"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Seguro Social a Pagar"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Sueldos por Pagar"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()
        '*******************************************
        '** Setting the Expense accounts in QB **
        '*******************************************

        Account1.AccountName = "Fondo Retiro"
        ' Fondo Retiro and Otras Deducciones hold withholdings and are liabilities; the last four
        ' accounts use expense type instead of liability.
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Otras Deducciones"
        Account1.AccountType = AccountTypeTypes.atyOtherCurrentLiability
        Account1.Add()

        Account1.AccountName = "Gastos Reembolsables"
        Account1.AccountType = AccountTypeTypes.atyExpense
        Account1.Add()

        Account1.AccountName = "Otros Pagos Tributables"
        Account1.AccountType = AccountTypeTypes.atyExpense
        Account1.Add()

        Account1.AccountName = "Otros Pagos NO Tributables"
        Account1.AccountType = AccountTypeTypes.atyExpense
        Account1.Add()

        Account1.AccountName = "Salarios y Sueldos"
        Account1.AccountType = AccountTypeTypes.atyExpense
        Account1.Add()
        ' Reached after the last Add whether or not earlier Adds failed.
        YC = True
        Exit Sub
VS1:
        Resume Next
    End Sub

    ''' <summary>
    ''' Builds and sends one journal entry for the period. It always adds one wage debit, then an
    ''' optional debit or credit for each label whose value is above zero. Any exception shows the
    ''' closing-date message and sets answer to 9.
    ''' </summary>
    Private Sub EntradaDeJornal()
        Try

            With Journalentry1
                .Reset()

                'Mandar Numero de Transaccion en la descripcion del pago de nomina
                If Trim(tbTrans.Text) <> "" Then
                    ' Trim removes spaces on both sides, so a field holding " 123 " gives the
                    ' reference N123.
                    .RefNumber = "N" + Trim(tbTrans.Text)
                Else
                    .RefNumber = ""
                End If
                ' FechaEngTurnAround's result is cut into characters 1-4, 5-6 and 7-8, which are
                ' joined with hyphens. An eight-character result ABCDEFGH becomes ABCD-EF-GH.
                f = FechaEngTurnAround(lbAj01.Text)
                f = Mid(f, 1, 4) + "-" + Mid(f, 5, 2) + "-" + Mid(f, 7, 2)
                .TransactionDate = f

                ' i4 indexes the line just appended. It relies on Reset leaving JournalLines
                ' empty, so that the first Add lands at index 0.
                i4 = 0


                '*************************************
                '** Setting debit entry for journal 1 (debits happen first)**
                '*************************************
                '*****************************************
                '** Existing account in QuickBooks      **
                '*****************************************
                Journalentry1.JournalLines.Add(New JournalLine())
                ' The wages debit is added without a zero check, so every entry has at least this
                ' line.
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyDebit
                Journalentry1.JournalLines(i4).AccountName = "Salarios y Sueldos"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Journalentry1.JournalLines(i4).Amount = CDec(lbAj02.Text)
                i4 += 1

                ' Val returns 0 for text that does not start with a number, so blank or zero
                ' labels skip their line. CDec then parses the same text and is stricter: "12abc"
                ' gives 12 in Val but throws in CDec, which sends control to the Catch.
                If Val(lbAj12.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyDebit
                    Journalentry1.JournalLines(i4).AccountName = "Otros Pagos NO Tributables"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj12.Text)
                    i4 += 1
                End If

                ProgressBar2.Value = 60

                If Val(lbAj13.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyDebit
                    Journalentry1.JournalLines(i4).AccountName = "Gastos Reembolsables"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj13.Text)
                    i4 += 1
                End If


                '*************************************
                '** Setting credit entries for journal 1 (credits happen last) **
                '*************************************

                If Val(lbAj03.Text) > 0 Then


                    Journalentry1.JournalLines.Add(New JournalLine())
                    ' The credits follow all the debits, each built the same way: check the label,
                    ' append a line, fill it and advance i4.
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Seguro Social a Pagar"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj03.Text)
                    i4 += 1


                End If

                If Val(lbAj04.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Income Tax retenido a Pagar"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj04.Text)
                    i4 += 1

                End If
                ProgressBar2.Value = 65


                If Val(lbAj05.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Seguro Incapacidad a Pagar"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj05.Text)
                    i4 += 1

                End If
                ProgressBar2.Value = 70
                If Val(lbAj06.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Seguro Choferil a Pagar"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj06.Text)
                    i4 += 1

                End If
                ProgressBar2.Value = 80

                If Val(lbAj07.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Deducciones Adicionales"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj07.Text)
                    i4 += 1

                End If
                If Val(lbAj08.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Deducciones Fijas"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj08.Text)
                    i4 += 1

                End If
                If Val(lbAj09.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Fondo Retiro"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj09.Text)
                    i4 += 1

                End If
                If Val(lbAj10.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Planes Cualificados"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj10.Text)
                    i4 += 1
                End If
                ProgressBar2.Value = 90
                If Val(lbAj11.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Otras Deducciones"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj11.Text)
                    i4 += 1
                End If


                ' The net pay credit is the last line added, so nothing after it uses i4.
                If Val(lbAj14.Text) > 0 Then
                    Journalentry1.JournalLines.Add(New JournalLine())
                    Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtyCredit
                    Journalentry1.JournalLines(i4).AccountName = "Sueldos por Pagar"
                    Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                    Journalentry1.JournalLines(i4).Amount = CDec(lbAj14.Text)

                End If

                ProgressBar2.Value = 100
                ' Add sends the whole entry in one call. An exception raised here goes to the
                ' Catch below with the others.
                .Add()
            End With
        Catch
            MsgId = "QBclosingDate"

            'No se Pueden crear Transacciones con No se Puede cambiar la Fecha Actual del QB? Asegurarse Que no ha pasado la Fecha de Cierre y refresque la Ventana del QB
            ErrMsgDialog.ShowDialog()
            ' answer 9 marks this failure, distinct from the 6 and 7 set by the other routines.
            answer = 9
            Exit Sub
        End Try
    End Sub


    'Imprimir
    Private Sub PrintHeadingRepNomEmpRep1()
        ' Prints the report heading through shared values: b holds the text, and cux and cuy hold
        ' the position read by each Imprimir call. Both must be set before every call.
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()
        ' The yyy pattern prints at least three year digits, so a four-digit year prints in full.
        b = Format(Today, "MM/dd/yyy")
        cuy = 42
        Imprimir.PrintAlignCenter2()
        ' The three heading lines share cux 350 and step down through cuy 30, 42 and 54.
        b = "Totales Por Nóminas"
        cuy = 54
        Imprimir.PrintAlignCenter2()
        ' A rule of 154 underscores starts at cux 10, just below the title.
        b = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()
        ' The column captions are padded with spaces to sit over the report's columns.
        ' PrintReduceText(7) is called for this line only.
        b = "     Fecha Nómina           Total Pagos        Seg Social      Income Tax      Incapacidad      Seg Chof     Ded Adicional      Ded Fija      Fondo Ret      Plan Cualificado      Otras Deducciones       Pago No Trib    G.Reembolsables       Total Neto"
        cuy = 72
        Imprimir.PrintReduceText(7)

        ' The closing rule uses the same cuy 72 as the captions, placing the underline on that
        ' line.
        b = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub
#End Region

End Class
