Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one employee's three records (RW, RO, RS) from the values GetDevengadoW2DeUnEmp21
    ''' loads, adds to the running totals, and counts the employee in valy for the closing count
    ''' fields.
    ''' </summary>
    Private Sub SetCadaEmpleado2021W2()
        ProcessDialog.Label1.Text = v
        GetDevengadoW2DeUnEmp21()
        ' An answer of 255 leaves before anything is printed or counted, so the employee gets no
        ' partial set of records.
        If answer = 255 Then
            Exit Sub
        End If
        vl = "RW"
        vl += valor6
        rv = Nn
        c = TrimToSpace(rv, 15)
        vl += c
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl += c
        rv = Np
        c = TrimToSpace(rv, 20)
        vl += c
        vl += Space(4)
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl += c
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl += c
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl += c
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl += c
        vl += ba & bb
        vl += Space(45)
        vl += New String("0", 22)
        ' The first amount is capped, so earnings of 150000 are written as 142800.
        b = CStr(valCal1)
        If b > 142800 Then
            b = CStr(142800)
        End If
        rv = b
        ParseCantidad11()
        vl += rv
        valCal5 = TSegSocR
        If TSegSocR >= 8853.6 Then
            valCal5 = 8853.6
        End If
        ' The Social Security field is TSegSocR, capped at 8853.6.
        rv = CStr(valCal5)
        ParseCantidad11()
        vl += rv
        ' Payments and tips are combined into one amount field.
        rv = CStr(TPagos + TPropinas)
        ParseCantidad11()
        vl += rv
        rv = TMedicaR
        ParseCantidad11()
        vl += rv
        rv = TPropinas
        ParseCantidad11()
        vl += rv
        vl += New String("0", 132)
        vl += Space(11)
        vl += New String("0", 55)
        rv = TCubSalT
        ParseCantidad11()
        vl += rv
        vl += New String("0", 11)
        vl += Space(1)
        vl += "1" 'CertFact
        vl += Space(1)
        vl += "0" 'CodTerritorio
        vl += "0" 'EIC
        ' Every record ends with its own vbNewLine, because Print does not end the line by itself.
        vl += Space(23) & vbNewLine

        Print(Fi, vl)

        ' Print second line
        vl = "RO"
        ' The RO record that follows carries mostly zero or blank fields, plus the wage,
        ' commission, concession, tip, tax and retirement amounts.
        vl += Space(9)
        vl += New String("0", 11)
        vl += New String("0", 11)
        vl += New String("0", 66)
        vl += Space(11)
        vl += New String("0", 11)
        vl += New String("0", 22)
        vl += Space(131)
        ' The amount less valCal6 is floored at zero. For example, 30000 minus 5000 writes 25000,
        ' and that 25000 is also added to valCal18 for the RU total.
        b = CStr(valCal1 - valCal6)
        If b < 0 Then
            b = CStr(0)
        End If
        rv = b
        ParseCantidad11()
        vl += rv
        valCal18 += Val(b)
        rv = TComisiones
        ParseCantidad11()
        vl += rv
        rv = TConcesiones
        ParseCantidad11()
        vl += rv
        rv = TPropinas
        ParseCantidad11()
        vl += rv
        ' The same floored amount is recomputed and then increased by commissions, concessions and
        ' tips. For example, 1000 minus 1500 floors to 0, and 200 in tips makes 200.
        b = CStr(valCal1 - valCal6)
        If b < 0 Then
            b = CStr(0)
        End If
        b = CStr(Val(b) + TComisiones + TConcesiones + TPropinas)
        rv = b
        ParseCantidad11()
        vl += rv
        rv = TIncTax
        ParseCantidad11()
        vl += rv
        rv = TFondoRetiro
        ParseCantidad11()
        vl += rv
        vl += Space(11)
        vl += New String("0", 22)
        vl += Space(128) & vbNewLine

        Print(Fi, vl)

        ' The RS record repeats the employee identity fields from the RW record, preceded by "PR"
        ' and five zeros.
        vl = "RS"
        vl += "PR"
        vl += New String("0", 5)
        vl += valor6
        rv = Nn
        c = TrimToSpace(rv, 15)
        vl += c
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl += c
        rv = Np
        c = TrimToSpace(rv, 20)
        vl += c
        vl += Space(4)
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl += c
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl += c
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl += c
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl += c
        vl += ba & bb
        vl += Space(45)
        rv = TDonatiT
        ParseCantidad11()
        vl += rv
        vl += New String("0", 26)
        vl += New String("0", 11)
        vl += Space(2)
        vl += Space(29)
        vl += New String("0", 34)
        vl += Space(1)
        vl += New String("0", 22)
        vl += Space(17)
        If ck2.Checked Then
            vl += "1231" + AnoInUse
        Else
            vl += New String("0", 4 + 4)
        End If
        ' W2NumSerieVerify runs first; if b is still empty afterward, the form's own serial
        ' counter is used instead of b.
        W2NumSerieVerify()

        If b = "" Then
            rv = NSer
            ' Nine zeros are prefixed before aRight takes 9 characters, so a serial of 42 is
            ' written as 000000042.
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl += c
            ' The serial is saved before it is advanced, and NSer += 1 turns it back into plain
            ' digits, for example 43. The next employee's padding restores the width.
            W2SalvarNumeroSerie()
            NSer += 1
        Else
            vl += b
        End If
        vl += Space(11)
        rv = TPlanCua
        ParseCantidad11()
        vl += rv
        rv = TGastoRem
        ParseCantidad11()
        vl += rv
        vl += Space(6)
        vl += New String("0", 22)
        vl += New String("0", 5)
        rv = valCal6
        ParseCantidad11()
        vl += rv
        c = " "
        ' "E" marks the RS record only when valCal6 is positive, and only then does the date from
        ' valor7 replace the eight blanks.
        If valCal6 > 0 Then
            c = "E"
        End If
        vl += c
        vl += Space(2)
        vl += Space(1)
        vl += Space(42)
        vl += New String("0", 11)
        vl += Space(2)
        valor = Space(8)
        c = FechaInvertE(valor7)
        If valCal6 > 0 Then
            valor = c
        End If
        vl += valor
        vl += Space(4) & vbNewLine

        Print(Fi, vl)
        ' valy supplies the employee count in the RT, RU and RF records, so it must be incremented
        ' once per written employee.
        valy += 1
    End Sub


    ''' <summary>
    ''' Writes the closing RT, RU, RV and RF records from the accumulated totals, then resets the
    ''' totals and reports completion.
    ''' </summary>
    Private Sub Final2024()
        vl = "RT"
        valor = "0000000" & Trim(Str(valy))
        rv = aRight(valor, 7)
        vl += rv
        vl += New String("0", 30)
        ' Commissions, concessions and tips are folded into the shared ValCalT1 itself, and that
        ' sum fills both the first and third amounts. Running this again before ClearTotVar would
        ' add them a second time.
        ValCalT1 = ValCalT1 + TTComisiones + TTConcesiones + TTPropinas
        rv = ValCalT1
        ParseCantidad15()
        vl += rv
        rv = TTsSA
        ParseCantidad15()
        vl += rv
        rv = ValCalT1
        ParseCantidad15()
        vl += rv
        rv = TTMedicaR
        ParseCantidad15()
        vl += rv
        rv = TTPropinas
        ParseCantidad15()
        vl += rv
        ' The RT record is built from the same mix of zero-filled and blank padding as the other
        ' records.
        vl += New String("0", 180)
        rv = TTCubSalT
        ParseCantidad15()
        vl += rv
        vl += New String("0", 90)
        vl += New String("0", 15)
        vl += Space(98) & vbNewLine
        Print(Fi, vl)

        vl = "RU"
        ' Trim removes the leading space Str puts before a positive number. A count of 12 becomes
        ' "000000012", of which aRight keeps 7 characters.
        valor = "0000000" & Trim(Str(valy))
        rv = aRight(valor, 7)
        vl += rv
        vl += New String("0", 120)
        vl += Space(15)
        vl += New String("0", 15)
        vl += New String("0", 45)
        vl += Space(150)
        ' valCal18 is the sum of the floored per-employee amounts built in the RO records.
        rv = valcal18
        ParseCantidad15()
        vl += rv
        rv = TTComisiones
        ParseCantidad15()
        vl += rv
        rv = TTConcesiones
        ParseCantidad15()
        vl += rv
        rv = TTPropinas
        ParseCantidad15()
        vl += rv
        b = CStr(valcal18 + TTComisiones + TTConcesiones + TTPropinas)
        rv = b
        ParseCantidad15()
        vl += rv
        rv = TTIncTax
        ParseCantidad15()
        vl += rv
        rv = TTFondoRetiro
        ParseCantidad15()
        vl += rv
        vl += New String("0", 30)
        vl += Space(23) & vbNewLine
        Print(Fi, vl)

        vl = "RV"
        rv = mTelVoz.Text
        c = TrimToSpace(rv, 10)
        vl += c
        vl += Space(20)
        rv = TTGastoRem
        ParseCantidad15()
        vl += rv
        rv = TTPlanCua
        ParseCantidad15()
        vl += rv
        ' A ValCalT6 of zero or less is written as fifteen zeros rather than being formatted.
        If ValCalT6 > 0 Then
            rv = ValCalT6
            ParseCantidad15()
        Else
            rv = New String("0", 15)
        End If
        vl += rv
        vl += New String("0", 30)
        rv = TTCubSalT
        ParseCantidad15()
        vl += rv
        vl += New String("0", 15)
        vl += Space(375) & vbNewLine
        Print(Fi, vl)

        vl = "RF"
        vl += Space(5)
        ' RF takes the employee count at nine digits, while RT and RU take it at seven.
        valor = "000000000" & Trim(Str(valy))
        rv = aRight(valor, 9)
        vl += rv
        vl += Space(496) & vbNewLine
        Print(Fi, vl)

        ' NSer has already moved past the last serial written, so the displayed value is where the
        ' next export starts.
        Me.tbNumInic.Text = NSer
        ' Both the per-record and total accumulators are cleared before the completion dialog
        ' appears, so the next export starts from zero.
        ClearRegVar()
        ClearTotVar()
        b = Fder
        MsgId = "FinExpRegular"
        'system executes and displays message dialog with stored message 
        ErrMsgDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same closing records as Final2024, except that ValCalT1 is written unchanged and TTMedicaA
    ''' fills the third RT amount.
    ''' </summary>
    Private Sub Final2021()
        vl = "RT"
        valor = "0000000" & Trim(Str(valy))
        rv = aRight(valor, 7)
        vl += rv
        vl += New String("0", 30)
        rv = ValCalT1
        ParseCantidad15()
        vl += rv
        rv = TTsSA
        ParseCantidad15()
        vl += rv
        rv = TTMedicaA
        ParseCantidad15()
        vl += rv
        rv = TTMedicaR
        ParseCantidad15()
        vl += rv
        rv = TTPropinas
        ParseCantidad15()
        vl += rv
        vl += New String("0", 180)
        rv = TTCubSalT
        ParseCantidad15()
        vl += rv
        vl += New String("0", 90)
        vl += New String("0", 15)
        vl += Space(98) & vbNewLine
        Print(Fi, vl)

        vl = "RU"
        valor = "0000000" & Trim(Str(valy))
        rv = aRight(valor, 7)
        vl += rv
        vl += New String("0", 120)
        vl += Space(15)
        vl += New String("0", 15)
        vl += New String("0", 45)
        vl += Space(150)
        rv = valcal18
        ParseCantidad15()
        vl += rv
        rv = TTComisiones
        ParseCantidad15()
        vl += rv
        rv = TTConcesiones
        ParseCantidad15()
        vl += rv
        rv = TTPropinas
        ParseCantidad15()
        vl += rv
        b = CStr(valcal18 + TTComisiones + TTConcesiones + TTPropinas)
        rv = b
        ParseCantidad15()
        vl += rv
        rv = TTIncTax
        ParseCantidad15()
        vl += rv
        rv = TTFondoRetiro
        ParseCantidad15()
        vl += rv
        vl += New String("0", 30)
        vl += Space(23) & vbNewLine
        Print(Fi, vl)

        vl = "RV"
        rv = mTelVoz.Text
        c = TrimToSpace(rv, 10)
        vl += c
        vl += Space(20)
        rv = TTGastoRem
        ParseCantidad15()
        vl += rv
        rv = TTPlanCua
        ParseCantidad15()
        vl += rv
        If ValCalT6 > 0 Then
            rv = ValCalT6
            ParseCantidad15()
        Else
            rv = New String("0", 15)
        End If
        vl += rv
        vl += New String("0", 30)
        rv = TTCubSalT
        ParseCantidad15()
        vl += rv
        vl += New String("0", 15)
        vl += Space(375) & vbNewLine
        Print(Fi, vl)

        vl = "RF"
        vl += Space(5)
        valor = "000000000" & Trim(Str(valy))
        rv = aRight(valor, 9)
        vl += rv
        vl += Space(496) & vbNewLine
        Print(Fi, vl)

        ' As in Final2024, the form shows the next serial and all accumulators are cleared before
        ' the message.
        Me.tbNumInic.Text = NSer
        ClearRegVar()
        ClearTotVar()
        b = Fder
        MsgId = "FinExpRegular"
        'system executes and displays message dialog with stored message 
        ErrMsgDialog.ShowDialog()
    End Sub
End Class
