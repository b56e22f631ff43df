Imports System.Text

Partial Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes two records in order, the RA line and then the RE line, each built in vl and ended
    ''' with vbCrLf before it is printed to Fi. Each field is fitted to a fixed width with
    ''' TrimToSpace or padding, so the order of appends fixes each field's position.
    ''' </summary>
    Private Sub W2MagneticoIRS2026Part1()
        ProcessDialog.Label1.Text = "Ejecutando Inicio Variables" : Refresh()
        vl = "RA"
        ' The raw masked text of mNumPat goes in here as typed, while the RE record strips "-"
        ' from the same field through ParseChar.
        vl &= mNumPat.Text
        valor1 = TrimToSpace(tbPin.Text, 8) : vl += valor1
        vl &= "1487" 'Vendor PIN
        vl &= Space(5)
        ' A non-blank WFID writes type "1" plus the WFID in 6 characters; a blank one writes "0"
        ' and 6 spaces, so the width is the same either way.
        If Trim(tbWFID.Text) <> "" Then
            vl &= "1" 'Submitter Type Code
            valor1 = tbWFID.Text : c = TrimToSpace(valor1, 6) : vl += c 'Submitter WFID
        Else
            vl &= "0" : vl &= Space(6)
        End If
        vl &= "99" 'Software Code
        valor1 = tbName.Text
        c = TrimToSpace(valor1, 57) : vl += c
        'Shipping Address Line 1
        valor1 = ParseEspChar(Trim(tbDir1.Text))
        'Shipping Address Line 2
        valor2 = ParseEspChar(Trim(tbDir2.Text))
        If valor1.Length <= 22 And valor2.Length <= 22 Then
            c = TrimToSpace(valor1, 22) : vl += c
            c = TrimToSpace(valor2, 22) : vl += c
        Else
            b = valor1
            If valor2 <> "" Then
                If b <> "" Then
                    b &= " " & valor2
                Else : b = valor2
                End If
            End If
            If b.Length > 44 Then b = b.Substring(0, 44)
            c = TrimToSpace(b.Substring(0, Math.Min(22, b.Length)), 22) : vl += c
            ' When the joined text is 22 characters or fewer, slot two is all spaces.
            If b.Length > 22 Then c = TrimToSpace(b.Substring(22), 22) Else c = Space(22)
            vl &= c
        End If
        valor1 = tbCiudad.Text : valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22) : vl += c
        valor1 = tbPais.Text : valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 2) : vl += c
        b = mZipcode.Text
        ' ba takes ZipSeparate's return value, and bb is read from b1 right after that call, so
        ' the two must stay in this order.
        ba = ZipSeparate(b)
        bb = b1
        vl += ba
        vl += bb
        vl &= Space(45) 'Filler
        valor1 = ParseEspChar(Trim(tbName.Text))
        c = TrimToSpace(valor1, 57) : vl += c
        'Shipping Address Line 1
        valor1 = ParseEspChar(Trim(tbDir1.Text))
        'Shipping Address Line 2
        valor2 = ParseEspChar(Trim(tbDir2.Text))
        If valor1.Length <= 22 And valor2.Length <= 22 Then
            c = TrimToSpace(valor1, 22) : vl += c
            c = TrimToSpace(valor2, 22) : vl += c
        Else
            b = valor1
            If valor2 <> "" Then
                If b <> "" Then
                    b &= " " & valor2
                Else : b = valor2
                End If
            End If
            If b.Length > 44 Then b = b.Substring(0, 44)
            c = TrimToSpace(b.Substring(0, Math.Min(22, b.Length)), 22) : vl += c
            If b.Length > 22 Then c = TrimToSpace(b.Substring(22), 22) Else c = Space(22)
            vl &= c
        End If
        valor1 = tbCiudad.Text : valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22) : vl += c
        valor1 = tbPais.Text
        c = TrimToSpace(valor1, 2) : vl += c
        b = mZipcode.Text
        ba = ZipSeparate(b)
        bb = b1
        vl += ba
        vl += bb
        vl &= Space(45) 'Filler
        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27) : vl += c
        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15) : vl += c
        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5) : vl += c
        vl &= Space(3) 'Filler
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40) : vl += c
        vl &= Space(3) 'Filler
        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10) : vl += c
        vl &= "2"
        ' SelectedIndex plus one selects the code: index 0 gives "A" through index 4 giving "O".
        ' With no selection, none of the tests match and valor1 stays one space.
        b = cbs2.SelectedIndex : b += 1
        valor1 = " "
        If b = 1 Then valor1 = "A"
        If b = 2 Then valor1 = "L"
        If b = 3 Then valor1 = "S"
        If b = 4 Then valor1 = "P"
        If b = 5 Then valor1 = "O"
        vl += valor1
        vl &= Space(12)
        vl &= vbCrLf
        Print(Fi, vl)

        'El Primer Empleador
        ProcessDialog.Label1.Text = "Ejecutando Inicio Récord Empleado" : Refresh()
        vl = "RE"
        vl &= AnoInUse
        ' If none of the four buttons is checked, valor1 carries over its value from before.
        If rb01.Checked = True Then valor1 = " "
        If rb02.Checked = True Then valor1 = "1"
        If rb03.Checked = True Then valor1 = "2"
        If rb04.Checked = True Then valor1 = "3"
        vl &= valor1
        rv = ParseChar(mNumPat.Text, "-")
        vl &= rv
        ' The dash-stripped number is written a second time only when rb02 is checked; otherwise
        ' the slot is 9 spaces.
        If rb02.Checked = True Then valor1 = rv Else valor1 = Space(9)
        vl &= valor1
        valor1 = "0"
        ' The same ck2 box also decides the date field written in every RS record.
        If ck2.Checked = True Then valor1 = "1"
        vl &= valor1
        vl &= Space(13)
        'Empleador name
        valor1 = SysDatos.sNombrePat
        c = TrimToSpace(valor1, 57) : vl += c
        'Empleador Direccion
        valor1 = SysDatos.sDir1P
        c = TrimToSpace(valor1, 22) : vl += c
        valor1 = SysDatos.sDir2P
        c = TrimToSpace(valor1, 22) : vl += c
        valor1 = SysDatos.sCiudadP
        c = TrimToSpace(valor1, 22) : vl += c
        valor1 = SysDatos.sPaisP
        ' The country is padded with two spaces and then cut to its first two characters, so a
        ' blank or one-letter value still fills exactly 2 columns.
        valor1 &= Space(2)
        valor1 = Mid(valor1, 1, 2)
        vl &= valor1
        'Empleador Zipcode
        b = SysDatos.sZipP
        ba = ZipSeparate(b)
        bb = b1
        vl += ba
        vl += bb
        vl &= Space(1) 'Codigo del territorio puerto rico
        vl &= Space(44)
        If cbs3.SelectedIndex = 0 Then valor1 = "R"
        If cbs3.SelectedIndex = 1 Then valor1 = "A"
        If cbs3.SelectedIndex = 2 Then valor1 = "H"
        If cbs3.SelectedIndex = 3 Then valor1 = "M"
        If cbs3.SelectedIndex = 4 Then valor1 = "Q"
        If cbs3.SelectedIndex = 5 Then valor1 = "F"
        vl &= valor1
        vl &= "P"
        vl &= "0"
        'Persona Contacto
        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27) : vl += c
        'Empleador Phone
        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15) : vl += c
        'Empleador Phone Extension
        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5) : vl += c
        ' Only digits are kept. An empty result becomes ten zeros. Otherwise the digits are
        ' right-padded with zeros and cut to 10, so "(123) 456-78" gives "12345678" and then
        ' "1234567800".
        valor1 = RegularExpressions.Regex.Replace(mPerFax.Text, "\D", "")
        If valor1 = "" Then valor1 = "0000000000"
        c = valor1.PadRight(10, "0"c).Substring(0, 10) : vl += c
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40) : vl += c
        vl &= Space(10)

        ' Trailing blanks that complete the fixed-length RE line.
        vl &= Space(184)
        vl &= vbCrLf
        Print(Fi, vl)

    End Sub

    ''' <summary>
    ''' Writes one employee's RW, RO and RS lines in that order after GetDevengadoW2DeUnEmp loads
    ''' the totals. The name, address and identifier fields in RW and RS come from the same
    ''' variables, so the two records match.
    ''' </summary>
    Private Sub SetCadaEmpleado2026W2() 'Llena el archivo con los Valores de W2
        ProcessDialog.Label1.Text = v
        GetDevengadoW2DeUnEmp()
        ' When answer is 255, nothing is written for this employee, NSer is not advanced and valy
        ' is not counted.
        If answer = 255 Then : Return : End If
        vl = "RW"
        vl &= valor6
        rv = Nn
        c = TrimToSpace(rv, 15) : vl += c
        rv = Ni
        c = TrimToSpace(rv, 15) : vl += c
        rv = Np
        c = TrimToSpace(rv, 20) : vl += c
        vl &= Space(4)
        rv = valor1
        c = TrimToSpace(rv, 22) : vl += c
        rv = valor2
        c = TrimToSpace(rv, 22) : vl += c
        rv = valor3
        c = TrimToSpace(rv, 22) : vl += c
        rv = valor4
        c = TrimToSpace(rv, 2) : vl += c
        vl &= ba & bb
        vl &= Space(45)
        vl &= StrDup(22, "0")
        ' SS wages are the sum of payments, tips, commissions and concessions, capped at 184500.
        ' For example, a total of 200000 is written as 184500.
        b = CStr(TPagos + TPropinas + TComisiones + TConcesiones)
        If CDbl(b) > 184500 Then b = 184500.0
        rv = b : ParseCantidad11() : vl += rv 'SS Wages
        b = CStr(TSegSocR + TSegSocA) 'SS TAX
        ' The SS tax sum is capped at 11439 in the same way.
        If CDbl(b) > 11439 Then b = 11439.0
        rv = b : ParseCantidad11() : vl += rv
        rv = CStr(TPagos + TPropinas + TComisiones + TConcesiones)
        ParseCantidad11() : vl += rv ' Medicare Wages and Tips
        rv = CStr(TMedicaR) : ParseCantidad11() : vl += rv  'Medicare Provide
        rv = CStr(TPropinas) : ParseCantidad11() : vl += rv 'SS Tips
        vl &= StrDup(132, "0") 'Unknown Vacio
        vl &= Space(11) 'Codigo de Clasificacion en el servicio publico
        vl &= StrDup(55, "0")
        rv = CStr(TCubSalT) : ParseCantidad11() : vl += rv
        vl &= StrDup(11, "0")
        vl &= Space(1)
        vl &= "0"
        vl &= Space(1)
        vl &= "0"
        vl &= "0"
        vl &= Space(3) 'Server Code & Amount
        vl &= Space(3) ' State Code & Amount
        vl &= Space(17)

        vl &= vbCrLf
        Print(Fi, vl)

        vl = "RO"
        vl &= Space(9) ' post office box 9
        vl &= StrDup(11, "0") ' Substitute Wages payments
        vl &= StrDup(11, "0") ' Incomes Reportados en Cta Separada 409A
        vl &= StrDup(66, "0") 'futuro
        vl &= Space(11) ' Otro Codigo
        vl &= Space(164)
        ' Tips are valCal1 minus valCal6, floored at zero. For example, 500 minus 650 gives 0. The
        ' floored value is also added to the running valcal18 total.
        b = CStr(valCal1 - valCal6)
        If CDbl(b) < 0 Then b = 0
        rv = b : ParseCantidad11() : vl += rv 'Tips
        valcal18 += Val(b)
        rv = CStr(TComisiones) : ParseCantidad11() : vl += rv  'Comissions
        rv = CStr(TConcesiones) : ParseCantidad11() : vl += rv 'AlocTips
        rv = CStr(TPropinas) : ParseCantidad11() : vl += rv 'DOHST Tips No telling

        b = CStr(valCal1 - valCal6)
        If CDbl(b) < 0 Then b = 0
        ' The combined tips figure recomputes the floored difference and adds commissions,
        ' concessions and propinas. For example, 120 + 30 + 0 + 50 = 200.
        b = CStr(Val(b) + CDbl(TComisiones) + CDbl(TConcesiones) + CDbl(TPropinas))
        rv = b : ParseCantidad11() : vl += rv 'Total Tips Compones
        rv = CStr(TIncTax) : ParseCantidad11() : vl += rv 'Uncollected SS or MD taxes
        rv = CStr(TFondoRetiro) : ParseCantidad11() : vl += rv
        vl &= Space(11) ' Otro Codigo
        vl &= StrDup(22, "0") '452 & 453
        vl &= Space(128)
        vl &= vbCrLf
        Print(Fi, vl)

        vl = "RS"
        vl &= "PR"
        vl &= StrDup(5, "0")
        vl &= valor6
        rv = Nn
        c = TrimToSpace(rv, 15) : vl += c
        rv = Ni
        c = TrimToSpace(rv, 15) : vl += c
        rv = Np
        c = TrimToSpace(rv, 20) : vl += c
        vl &= Space(4)
        rv = valor1
        c = TrimToSpace(rv, 22) : vl += c
        rv = valor2
        c = TrimToSpace(rv, 22) : vl += c
        rv = valor3
        c = TrimToSpace(rv, 22) : vl += c
        rv = valor4
        c = TrimToSpace(rv, 2) : vl += c
        vl &= ba & bb
        vl &= Space(1) 'Filler
        vl &= Space(1) 'secondary ssn indicator
        vl &= Space(1) 'filler
        vl &= Space(40) 'filler blank
        vl &= Space(1) 'filler
        vl &= Space(1) ' Uncollected Tax 2016
        vl &= StrDup(11, "0") 'Income Tax Withheld
        vl &= StrDup(11, "0") ' Other Payments 4 digits
        vl &= StrDup(15, "0") ' Other Payments no des
        vl &= StrDup(11, "0") ' Cuota Hogar
        vl &= Space(2) 'filler
        vl &= Space(29) 'filler
        vl &= StrDup(34, "0") 'filler
        vl &= Space(1) 'filler
        vl &= StrDup(22, "0") 'Cuota Sind
        vl &= Space(1) ' Stat Employee Indicator
        vl &= Space(9) ' Other State Payments
        vl &= "000.00" 'Vacios
        vl &= Space(1) 'Tipo de Spouse Contribution
        If ck2.Checked Then
            vl &= "1231" & AnoInUse
        Else : vl &= "00000000" ' 15,defined Contribution
        End If
        ' b is tested immediately after W2NumSerieVerify. When it is empty, a new serial is made
        ' from NSer: "42" becomes "00000000042", and its right 9 characters, "000000042", are
        ' written and saved. NSer is then incremented, which turns it back into the number 43.
        ' When b is not empty, its value is written instead and NSer is unchanged.
        W2NumSerieVerify()
        If b = "" Then
            rv = NSer : rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl &= c
            W2SalvarNumeroSerie()
            NSer += 1
        Else : vl &= b
        End If
        vl &= Space(11) ' SemiTexas
        rv = CStr(TPlanCua) : ParseCantidad11() : vl += rv 'Plan Cafetería de cantidad 125
        rv = CStr(TGastoRem) : ParseCantidad11() : vl += rv 'Gastos de Mudanza y Reubicación
        vl &= Space(6) ' Other Payment 6 digits
        vl &= StrDup(22, "0") '455
        vl &= StrDup(5, "0")
        ' valCal6 drives three fields: the amount here, the "E" flag, and the date from
        ' FechaInvertE(valor7). When valCal6 is zero or less, the flag is one space and the date
        ' is eight spaces.
        rv = CStr(valCal6) : ParseCantidad11() : vl += rv 'Tips no reported on 4137
        c = " "
        If valCal6 > 0 Then c = "E"
        vl &= c ' paid contractor
        vl &= Space(2) 'Future use
        vl &= Space(1) ' Terminado por retiro voluntario
        vl &= Space(42) 'Future use
        vl &= StrDup(11, "0") ' State Disability 475
        vl &= Space(2)
        valor = Space(8)
        c = FechaInvertE(valor7)
        If valCal6 > 0 Then valor = c
        vl &= valor ' 479 Paid Contractor date Not Used
        vl &= Space(4)
        vl &= vbCrLf
        Print(Fi, vl)
        ' valy rises once for each employee whose three records were all printed.
        valy += 1

    End Sub

End Class
