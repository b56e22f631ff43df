Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid


Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form


    '_______________________________________________________________________________________
    Private Sub SetCadaEmpleado2022W2() 'vl, v, NSerie tienen data necesaria del Record Principal

        ' Shows the current employee value in the progress dialog while the record is built.
        ProcessDialog.Label1.Text = v

        '_______________Lectura Nombre Tabla Maestro y Buscar el Empleado: Ingresa con v  '/////////
        GetDevengadoW2DeUnEmp21()

        ' The value 255 in answer marks a failed lookup; leaving here writes nothing for this
        ' employee, and the caller reports the error and stops.
        If answer = 255 Then Exit Sub

        '________________________________________________
        vl = "RW" 'Record Tipo  Tabla W
        ' valor6 is appended without padding, so it must already have its full field width.
        vl = vl & valor6 'RecID Empleado
        rv = Nn
        ' TrimToSpace cuts or pads to the given width, so every field lands at a fixed position
        ' however long the name is.
        c = TrimToSpace(rv, 15)
        vl = vl & c
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        vl = vl & Space(4)
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c 'Estado
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c 'Pais
        vl = vl & ba & bb 'ZipCode (5 Digitos + 4 de extension)
        '_________________________________________________

        vl = vl & Space(45)
        ' Zero-filled and blank fillers stand in for unused fields so the following amounts stay
        ' at their expected positions.
        vl = vl & StrDup(22, "0")

        b = valCal1
        ' Caps this amount before formatting, so wages of 150000 are written as 147000.
        If b > 147000 Then b = 147000
        rv = b
        ' ParseCantidad11 rewrites rv in place, and the result is appended as the next amount
        ' field; every amount below follows the same pattern.
        ParseCantidad11() ' 'Social Security Wages
        vl = vl & rv

        valCal5 = TSegSocR
        If TSegSocR >= 9114 Then valCal5 = 9114D
        ' TSegSocR, capped at 9114 through valCal5, and TTSegSocA are summed before formatting.
        rv = valCal5 + TTSegSocA  'Total Social Security Tax Withheld
        ParseCantidad11()
        vl = vl & rv

        rv = TPagos + TPropinas  'Medicare Wages and Tips
        ParseCantidad11()
        vl = vl & rv

        rv = TMedicaR    'Medicare tax Withheld
        ParseCantidad11()
        vl = vl & rv

        rv = TPropinas   'Social Security Tips
        ParseCantidad11()
        vl = vl & rv

        ' These long zero and blank runs keep the pension fields and the end of the record
        ' aligned.
        vl = vl & StrDup(132, "0")
        vl = vl & Space(11)
        vl = vl & StrDup(55, "0")

        rv = TCubSalT
        ParseCantidad11()
        vl = vl & rv

        vl = vl & StrDup(11, "0") 'DDD Deferred Compensation

        vl = vl & Space(1)
        vl = vl & "0"
        vl = vl & Space(1)
        vl = vl & "0"
        vl = vl & "0" 'Tipo de Pension

        ' The trailing blanks end the record, and vbCrLf makes each Print call write one line.
        vl = vl & Space(23) & vbCrLf

        Print(Fi, vl)

        '((((((((( RO ))))))))) __________________________________________________________
        vl = "RO" 'Record Tipo  Tabla O
        vl = vl & Space(9)
        vl = vl & StrDup(11, "0") 'Dineros Reportados al IRS
        vl = vl & StrDup(11, "0") 'Uncollected Employee Tax on TIPS TCTT
        vl = vl & StrDup(66, "0") 'Code and Amounts WGL
        vl = vl & Space(11) 'GTL Cost
        vl = vl & StrDup(11, "0") 'Tax allocated tips
        vl = vl & StrDup(22, "0") 'ECCs
        vl = vl & Space(131)

        ' b is untyped under Option Strict Off, so the string difference is compared numerically;
        ' valCal1 1000 and valCal6 1200 give -200, which becomes 0.
        b = Convert.ToString(valCal1 - valCal6)
        If b < 0 Then b = 0
        rv = b
        ParseCantidad11()
        vl = vl & rv
        ' Running total across all employees; it is reset to 0 before the grid loop starts.
        valcal18 = valcal18 + Val(b)

        rv = TComisiones 'Non Qualified ///  Dini
        ParseCantidad11()
        vl = vl & rv

        rv = TConcesiones 'DCQ
        ParseCantidad11()
        vl = vl & rv

        rv = TPropinas  'Educational Assistance  NQP, ojo puse Propinas
        ParseCantidad11()
        vl = vl & rv

        ' Recomputes the same clamped difference and adds three totals; a difference of 500 plus
        ' 100, 50 and 20 writes 670.
        b = CStr(valCal1 - valCal6)
        If b < 0 Then b = 0
        b = Val(b) + Convert.ToDouble(TComisiones) + Convert.ToDouble(TConcesiones) + Convert.ToDouble(TPropinas)
        rv = b
        ParseCantidad11()
        vl = vl & rv

        rv = TIncTax 'DDD Incentive Stock Options
        ParseCantidad11()
        vl = vl & rv
        rv = TFondoRetiro 'DDV FOndo Retiro
        ParseCantidad11()
        vl = vl & rv

        vl = vl & Space(11)

        vl = vl & StrDup(22, "0") 'Medical Savings Acct

        vl = vl & Space(128) & vbCrLf 'GTL NQD TLIP HCS 401k bb sal4 SecSalR
        Print(Fi, vl)

        '((((((((((((RS))))))))))) __________________________________________________________
        vl = "RS" 'Record Tipo  Tabla R
        vl = vl & "PR"
        vl = vl & StrDup(5, "0")
        vl = vl & valor6 'RecID Empleado
        rv = Nn
        c = TrimToSpace(rv, 15)
        vl = vl & c
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        vl = vl & Space(4)
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c 'Estado
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c 'Pais
        vl = vl & ba & bb 'ZipCode (5 Digitos + 4 de extension)
        vl = vl & Space(1) 'Salario
        vl = vl & Space(1) 'DDD Paycheck
        vl = vl & Space(1) 'Second Paycheck
        vl = vl & Space(40)
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & StrDup(11, "0") 'DDD Royalties
        vl = vl & StrDup(11, "0") 'Gross or State Medicare Wages
        vl = vl & StrDup(15, "0") 'Code and Amount Normal Wages *T
        vl = vl & StrDup(11, "0") 'Unused
        vl = vl & Space(2) 'spa
        vl = vl & Space(29) 'state ID state
        vl = vl & StrDup(34, "0") 'era state ID locality wage locali Taxes
        vl = vl & Space(1)
        vl = vl & StrDup(22, "0")
        vl = vl & Space(1)
        vl = vl & Space(9)
        vl = vl & "000.00"
        vl = vl & Space(1)
        ' The same checkbox sets the RE flag; when it is checked, the date field becomes "1231"
        ' followed by the year, otherwise eight zeros.
        If ck2.Checked Then
            vl = vl & "1231" & AnoInUse
        Else
            vl = vl & "00000000" 'Seria con Ano Laboral
        End If

        ' After this call, an empty b makes the code assign and save the next serial; any other
        ' value in b is written as the serial.
        W2NumSerieVerify() 'ojo

        If b = "" Then

            rv = NSer
            ' Left-pads before taking the last nine characters; NSer "42" becomes "00000000042"
            ' and then "000000042".
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl = vl & c 'DDD Numero Serie
            ' The serial is saved before it is incremented, so the stored value matches the one
            ' written to this record.
            W2SalvarNumeroSerie() 'ojo

            ' Under Option Strict Off, "000000042" + 1 gives 43, which is stored back as "43"; the
            ' padding above restores the nine-digit width next time.
            NSer += 1 'siguiente
        Else
            vl = vl & b
        End If
        '___________________________________________________________

        vl = vl & Space(11) 'dataNac

        rv = TPlanCua
        ParseCantidad11()
        vl = vl & rv

        rv = TGastoRem
        ParseCantidad11()
        vl = vl & rv

        vl = vl & Space(6) '401k Retirement Plan
        vl = vl & StrDup(22, "0")

        vl = vl & StrDup(5, "0") 'CodeV y Valor
        rv = valCal6
        ParseCantidad11()
        vl = vl & rv

        c = " "
        ' "E" is written, and the date from valor7 is used, only when valCal6 is positive;
        ' otherwise the fields stay as a blank and eight spaces.
        If valCal6 > 0 Then c = "E"
        vl = vl & c 'Empleado activo
        vl = vl & Space(2)
        vl = vl & Space(1)
        vl = vl & Space(42)
        vl = vl & StrDup(11, "0")
        vl = vl & Space(2)
        valor = Space(8)
        c = FechaInvertE(valor7)
        If valCal6 > 0 Then valor = c
        vl = vl & valor
        vl = vl & Space(4) & vbCrLf
        Print(Fi, vl)
        ' Counts the employees written; it is reset to 0 before the loop.
        valy = valy + 1

    End Sub


    '_______________________________________________________________________________________
    Private Sub W2MagneticoIRS21CMD()

        ' SetParaMagnetico signals a stop by setting answer to 255; answer is reset here so that
        ' later checks do not see a stale value.
        SetParaMagnetico()
        If answer = 255 Then
            answer = 0
        Else

            flagg = 0
            ClearRegVar() : ClearTotVar() '___ok
            ' Writes the RA and RE header records and stores the zip parts, so it must run before
            ' any employee record.
            W2MagneticoIRS2021Part1() '____ok

            ' Period end date, built from the year followed by "1231", used to pick the
            ' percentages that apply.
            f = AnoInUse & "1231" '_____'Fecha del perido a Calcular

            ReadPorcientosSegunFecha() '_____'Lee Porcentajes a Aplicar según fecha de Terminacion de Período
            valy = 0
            CleanValcals()
            ' The old dialog is disposed before a new one is shown, and the counters are cleared
            ' so totals start from zero.
            ProcessDialog.Dispose()
            valcal18 = 0
            ProcessDialog.ShowProcess()

            ProcessDialog.Refresh()

            Try
                With ug3
                    If .Rows.Count > -1 Then
                        Dim rw2 As UltraGridRow
                        For Each rw2 In .Rows
                            i2 = rw2.Index
                            ' The first cell of each row becomes the employee value that the
                            ' record builder looks up.
                            v = .Rows(i2).Cells(0).Value
                            SetCadaEmpleado2021W2()

                            ' A failed lookup shows the employee's name and value in an error
                            ' dialog and leaves the loop, so Final2021 does not run.
                            If answer = 255 Then
                                valor = Nn & " " & Np
                                b = v
                                MsgId = "W2ErrorEmp" : ErrMsgDialog.ShowDialog() : answer = 0 : Exit Try
                            End If

                            ' DoEvents lets the dialog repaint and handle a cancel; flagg set to 1
                            ' stops the loop with a cancel message.
                            Application.DoEvents()

                            If flagg = 1 Then answer = 0 : MsgId = "W2MagCancelado" : ErrMsgDialog.ShowDialog() : Exit Try

                        Next
                        ' Runs only after every row has been written with no error and no cancel.
                        Final2021()
                    End If
                End With
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            End Try

        End If

        ' Reached on every path, including a stop, an error or a cancel, so the output file is
        ' closed each time.
        FileClose(Fi)
        ProcessDialog.Dispose()

    End Sub


    '_______________________________________________________________________________________
    Private Sub W2MagneticoIRS2021Part1()

        ProcessDialog.Label1.Text = "Ejecutando Inicio Variables"
        Me.Refresh()

        '______________________Record Tipo "RA" _____________________________________________
        vl = "RA" 'Record Tipo  Tabla A
        ' The masked text is written as typed, while the RE record strips "-" from the same value.
        vl = vl & mNumPat.Text 'Patron PTIN

        valor1 = tbPin.Text
        TrimToSpace(valor1, 8)
        vl = vl & valor1 'PIN

        vl = vl & "1487" 'Id proveedor software
        vl = vl & Space(5)

        ' Both branches write a one-character indicator followed by the identifier field.
        If Trim(tbWFID.Text) <> "" Then
            vl = vl & "1"
            valor1 = tbWFID.Text
            x = TrimToSpace(valor1, 6)
            vl = vl & valor1 'EFID
        Else
            vl = vl & "0" & Space(6)
        End If


        vl = vl & "99" 'ABS
        valor1 = tbName.Text
        c = TrimToSpace(valor1, 57)
        vl = vl & c 'Razon Social del Patron

        valor1 = Trim(tbDir1.Text)
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Direccion 1 Patron
        valor1 = Trim(tbDir2.Text)
        ' An empty second address line is written as "." so the field is never left all blank.
        If Trim(valor1) = "" Then valor1 = "."
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Direccion 2 Patron
        valor1 = tbCiudad.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Ciudad
        valor1 = tbPais.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 2)
        vl = vl & c 'Estado
        b = mZipcode.Text
        ' ZipSeparate returns the five-digit part and leaves the extension in b1; both are kept in
        ' ba and bb.
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba 'ZipCode  5 de Usa y 4 A canada
        vl = vl & bb 'Extension ZipCode
        vl = vl & Space(45) 'en blanco


        ' The same name and address block is written a second time, as the company part of the RA
        ' record.
        valor1 = tbName.Text 'Razon Social del Patron
        c = TrimToSpace(valor1, 57)
        vl = vl & c 'Razon Social Nombre de la Compania
        valor1 = Trim(tbDir1.Text)
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Direccion1 de la corporacion
        valor1 = Trim(tbDir2.Text)
        If Trim(valor1) = "" Then valor1 = "."
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Direccion 2 Patron
        valor1 = tbCiudad.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Ciudad
        valor1 = tbPais.Text
        c = TrimToSpace(valor1, 2)
        vl = vl & c 'Estado
        b = mZipcode.Text
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba 'ZipCode  5 de Usa y 4 A canada
        vl = vl & bb 'Extension ZipCode


        vl = vl & Space(45) 'en blanco

        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27)
        vl = vl & c 'Contactp (27 ALFA B)
        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15)
        vl = vl & c '(15 ALFA A)
        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5)
        vl = vl & c '(5 ALFA A)
        vl = vl & Space(3) 'ABS
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40)
        vl = vl & c
        vl = vl & Space(3) 'Blanks
        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10)
        vl = vl & c


        ' Per the existing comment, "2" marks the electronic submission method.
        vl = vl & "2" '2 for electronic wage and tax statement data submission method 
        ' SelectedIndex + 1 picks the letter, so index 0 writes "A" and index 4 writes "O".
        b = cbs2.SelectedIndex
        b = b + 1
        valor1 = " "
        If b = 1 Then valor1 = "A"
        If b = 2 Then valor1 = "L"
        If b = 3 Then valor1 = "S"
        If b = 4 Then valor1 = "P"
        If b = 5 Then valor1 = "O" 'Other Electronic Service Provider 
        vl = vl & valor1

        vl = vl & Space(12) & vbCrLf

        Print(Fi, vl)


        '((((((((((((((((((( RE Record principal de cada Patron o Empresa )))))))))))))))))))))))))))))))))))
        ProcessDialog.Label1.Text = "Ejecutando Inicio Récord Empleado"
        Me.Refresh()

        vl = "RE" 'Record Tipo  Tabla A, sPatron = Tabla A y Tipo 1
        vl = vl & AnoInUse
        ' Each option button maps to one character; rb01 writes a blank.
        If rb01.Checked = True Then valor1 = " " 'No Existe se deja blanco
        If rb02.Checked = True Then valor1 = "1"
        If rb03.Checked = True Then valor1 = "2"
        If rb04.Checked = True Then valor1 = "3"
        vl = vl & valor1 'Tipo
        ' ParseChar removes the dash, so "12-3456789" is written as "123456789".
        rv = ParseChar(mNumPat.Text, "-")
        vl = vl & rv 'Patron EIN/FEIN
        ' The identifier is repeated in the second field only when rb02 is chosen; otherwise nine
        ' blanks keep the width.
        If rb02.Checked = True Then valor1 = rv Else valor1 = Space(9)
        vl = vl & valor1 'Otro Identificador de Patrones del IRS


        valor1 = "0"
        ' Writes "1" when the checkbox is checked, the same box that sets the RS date field.
        If ck2.Checked = True Then valor1 = "1"
        vl = vl & valor1
        vl = vl & Space(13)

        ' The RE company data comes from FilesDef.SysDatos, not from the form fields used in RA.
        valor1 = FilesDef.SysDatos.sNombrePat 'Razon Social del Patron
        c = TrimToSpace(valor1, 57)
        vl = vl & c 'Razon Social Nombre de la Compania
        valor1 = FilesDef.SysDatos.sDir1P
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Direccion1 de la corporacion
        valor1 = FilesDef.SysDatos.sDir2P
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Direccion 2 Patron
        valor1 = FilesDef.SysDatos.sCiudadP
        c = TrimToSpace(valor1, 22)
        vl = vl & c 'Ciudad
        ' Padding and then Mid give exactly two characters, so "P" is written as "P ".
        valor1 = FilesDef.SysDatos.sPaisP & Space(2)
        valor1 = Mid(valor1, 1, 2)
        vl = vl & valor1 'Estado
        b = FilesDef.SysDatos.sZipP 'ZipCode  5 numericos en Alfa
        ' Overwrites ba and bb with this zip, and the employee records later reuse it.
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba 'ZipCode  5 de Usa y 4 A canada
        vl = vl & bb 'Extension ZipCode
        vl = vl & Space(1) 'TDM value Addes Contact Name Ind Field
        vl = vl & Space(44) 'en blanco

        ' The combo index maps directly to one indicator letter, from 0 for "R" to 5 for "F".
        If cbs3.SelectedIndex = 0 Then valor1 = "R" 'Recipient Record 
        If cbs3.SelectedIndex = 1 Then valor1 = "A" 'Agent for Recipient
        If cbs3.SelectedIndex = 2 Then valor1 = "H" 'Health
        If cbs3.SelectedIndex = 3 Then valor1 = "M" 'Multiemployeer Plan
        If cbs3.SelectedIndex = 4 Then valor1 = "Q" '501(C)4 (Political Org)
        If cbs3.SelectedIndex = 5 Then valor1 = "F" 'Federal, State and Local Governmental Entity
        vl = vl & valor1 'HQF or Second Party Transmitter Indication

        vl = vl & "P" ' method Parent=P Subsidiary=S Segment=E Disregarded Agent
        vl = vl & "0" 'Multiplo Number


        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27)
        vl = vl & c 'Contactp (27 ALFA B)
        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15)
        vl = vl & c '(15 ALFA A)
        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5)
        vl = vl & c '(5 ALFA A)
        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10)
        vl = vl & c
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40)
        ' Trailing blanks fill out the record before vbCrLf ends the line.
        vl = vl & c & Space(194) & vbCrLf

        Print(Fi, vl)

    End Sub

End Class
