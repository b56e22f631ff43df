Option Strict Off
Option Explicit On

Imports MySqlConnector

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the RW, RO and RS records for one employee, each as one vl line ending in vbCrLf, and
    ''' counts the employee in valy. Unlike SetCadaEmpleado2017W2, it never touches the
    ''' serial-number table and has no per-year branches.
    ''' </summary>
    Private Sub SetCadaEmpleado2019W2()
        ' Shows the current employee code in the progress dialog before any data is read.
        ProcessDialog.Label1.Text = v
        GetDevengadoW2DeUnEmp()
        ' An answer of 255 from the earnings load leaves the routine before anything is printed,
        ' so that employee gets no records and is not counted in valy.
        If answer = 255 Then Exit Sub

        'RW
        vl = "RW"
        'RW-1 fijo RW
        vl = vl & valor6
        'RW-3 RFC 15
        rv = Nn
        ' Each text field goes through TrimToSpace with its column width, so the record keeps
        ' fixed positions no matter how long the source value is.
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'RW-4 Numero de empelado 15
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'rw-5 Nombre completo 20
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        'RW-6 Filler 4 blancos 
        vl = vl & Space(4)
        'RW-S1 Are el total de los sueldos, salarios, pagos diferidos y bonificaciones 22
        '	Compa a los otros empelados 
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'RW-S2 PROPINAS Y BENEIFICIOS DE PROPINAS 22
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'RW-S3 Cuota  de seguro social 22
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'RW-S4 La parte del empleador de los beneficios marginales
        rv = valor4
        ' valor4 gets only 2 columns here, while valor1 to valor3 get 22 each.
        c = TrimToSpace(rv, 2)
        vl = vl & c
        'RW-1067 Currency Codr 2 'BLL
        vl = vl & ba & bb


        'rw-7 Rellena 45 blancosc
        vl = vl & Space(45)
        'RWS-5 (TTPE) Rellenar con cero
        vl = vl & New String("0", 22)
        'Rws-8 Allwance seguro social
        If valCal3 >= CDec(132900) Then valCal3 = CDec(132900)
        'RWS-9 Wage subject to Medicare tx 11
        rv = CStr(TDss)
        ' ParseCantidad11 reads and rewrites the shared rv, and the rewritten rv is what gets
        ' appended. Every 11-column amount below follows this assign, parse, append pattern.
        ParseCantidad11()
        vl = vl & rv
        'RWS-10 social security tips 11
        valCal5 = TSegSocR
        If TSegSocR >= 8239.8 Then valCal5 = 8239.8D
        ' This field is the sum of TSegSocR, capped at 8239.8 through valCal5, and TTSegSocA.
        rv = CStr(valCal5 + TTSegSocA)
        ParseCantidad11()
        vl = vl & rv
        'RWS-11 Allocated Tips 11
        rv = CStr(TDma + TPropinas)
        ParseCantidad11()
        vl = vl & rv
        'RWS-12 Cuotas de medicare
        rv = CStr(TMedicaR)
        ParseCantidad11()
        vl = vl & rv
        'RWS-13 Tips reported
        rv = CStr(TPropinas)
        ParseCantidad11()
        vl = vl & rv

        'RSW-14 dependem group learningm 11 Segun instruciones del 2018
        vl = vl & Space(11)
        'RWS-15 (CSV) 6 codi Code V 11
        vl = vl & New String("0", 66)
        vl = vl & Space(11)
        'RWS-16 Deferred compesstoan elective 11 '
        vl = vl & New String("0", 44)
        'RWS-17 Nq subject to tax
        vl = vl & Space(11)
        vl = vl & New String("0", 77)
        'RWS-1087 Retirement Plan codigo segun instruciones 2018
        vl = vl & Space(1)
        vl = vl & "1"
        'Third party sick pay indicator 1
        vl = vl & Space(1)
        vl = vl & "0"
        'RWS-1095 1-C Empolyee Prousu codoigo segun instruciones 18
        vl = vl & "0"
        'Rws-18 Reserved
        vl = vl & Space(23) & vbCrLf
        ' Print adds no line break of its own, so the vbCrLf appended above is what ends the RW
        ' record.
        Print(Fi, vl)

        'RO
        vl = "RO"
        'RO-1 Fiiller 9 Blanksc
        vl = vl & Space(9)
        'RO-10701 Dependiente Group Term Printf
        vl = vl & New String("0", 11)
        'RO-10702 Elective deferral a cash or profit plans 11
        vl = vl & New String("0", 11)
        'RO-10704 Deferred compesstoan non Qap
        vl = vl & New String("0", 66)
        'RO-10705 '
        vl = vl & Space(11)
        vl = vl & New String("0", 11)
        'RO-1070 6 regualified Distribution
        vl = vl & New String("0", 22)
        'RO-filler 131 Blanckos
        vl = vl & Space(131)
        'RO-10708 Employer Provider Health Coverage +Not CSV 11
        rv = CStr(valCal1)
        ParseCantidad11()
        vl = vl & rv
        'RO-10709 Comissions 11
        rv = CStr(TComisiones)
        ParseCantidad11()
        vl = vl & rv
        'RO-10710 Concessions Individual Provide Health care Coberture +Not For CSV 11
        rv = CStr(TConcesiones)
        ParseCantidad11()
        vl = vl & rv
        'RO-10711 Tips and Benefit if Health Coberage + not For CSV 11
        rv = CStr(TPropinas)
        ParseCantidad11()
        vl = vl & rv
        'RO-10712 MICA Reporteable 11
        b = CStr(valCal1 + TComisiones + TConcesiones + TPropinas)
        rv = b
        ParseCantidad11()
        vl = vl & rv
        'RO-10716 Collection Income Tax 11
        rv = CStr(TIncTax)
        ParseCantidad11()
        vl = vl & rv
        'Ro-10719 Retirmente Plans
        rv = CStr(TFondoRetiro)
        ParseCantidad11()
        vl = vl & rv
        'RO-10728 Reserved
        vl = vl & Space(11)
        vl = vl & New String("0", 22)
        vl = vl & Space(128) & vbCrLf
        Print(Fi, vl)

        ' Runs once per employee that passed the answer check, after RW and RO are printed and
        ' before RS is built.
        SumarTotalesW2()
        'RS
        vl = "RS"
        ' RS starts with "RS", then "PR", then five zeros before valor6, so its identity fields
        ' begin at a later column than in RW.
        vl = vl & "PR"
        'RIGHT JUSTIFED CEROS IZQUIERDA
        vl = vl & New String("0", 5)
        vl = vl & valor6
        rv = Nn ' numero id al empleado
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
        vl = vl & c
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        vl = vl & ba & bb
        'RS-7 Filler 45 Blakc
        vl = vl & Space(45)

        'RSW-1072 DEF. COMPENSATION SECCTION
        'RSW-10723 (PPE) 11
        vl = vl & Space(8)
        vl = vl & New String("0", 22)
        'RSW-10724 esta anterior en caso PPE FIJO RW
        vl = vl & Space(51)
        vl = vl & New String("0", 22)

        'Reserved
        vl = vl & Space(215) & vbCrLf
        Print(Fi, vl)
        ' valy counts employees written. Final2017 prints it as the record count in RT, RU and RF,
        ' so it must rise exactly once per employee.
        valy += 1

    End Sub

    ''' <summary>
    ''' Same RW/RO/RS layout as the 2019 routine, but the earnings load, the caps and the thresholds
    ''' depend on AnoInUse. The RS record also gets a year-end date and a serial number kept in
    ''' W2NumSerieAnual, so reruns reuse the same serial.
    ''' </summary>
    Private Sub SetCadaEmpleado2017W2()
        ProcessDialog.Label1.Text = v
        'RW
        If CDbl(AnoInUse) < 2018 Then GetDevengadoW217()
        If CDbl(AnoInUse) >= 2018 Then GetDevengadoW2DeUnEmp()
        If answer = 255 Then Exit Sub


        vl = "RW"
        'RW-1 fijo RW
        vl = vl & valor6
        'RW-3 RFC 15
        rv = Nn
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'RW-4 Numero de empelado 15
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'rw-5 Nombre completo 20
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        'RW-6 Filler 4 blancos 
        vl = vl & Space(4)
        'RW-S1 Are el total de los sueldos, salarios, pagos diferidos y bonificaciones 22
        '	Compa a los otros empelados 
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'RW-S2 PROPINAS Y BENEIFICIOS DE PROPINAS 22
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'RW-S3 Cuota  de seguro social 22
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'RW-S4 La parte del empleador de los beneficios marginales
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        'RW-1067 Currency Codr 2 'BLL
        vl = vl & ba & bb


        'rw-7 Rellena 45 blancosc
        vl = vl & Space(45)
        'RWS-5 (TTPE) Rellenar con cero
        vl = vl & New String("0", 22)
        'Rws-8 Allwance seguro social
        If CDbl(AnoInUse) = 2019 Then If valCal3 >= CDec(132900) Then valCal3 = CDec(132900)
        ' valCal3 is capped in place and only for the listed years. In 2018 a value of 140000
        ' becomes 128400. In any year other than 2017–2019 no cap applies.
        If CDbl(AnoInUse) = 2018 Then If valCal3 >= CDec(128400) Then valCal3 = CDec(128400)
        If CDbl(AnoInUse) = 2017 Then If valCal3 >= CDec(127200) Then valCal3 = CDec(127200)
        'RWS-9 Wage subject to Medicare tx 11
        rv = CStr(TDss)
        ParseCantidad11()
        vl = vl & rv
        'RWS-10 social security tips 11
        valCal5 = TSegSocR
        If CDbl(AnoInUse) = 2019 Then If TSegSocR >= 8239.8 Then valCal5 = 8239.8D
        ' Each year has its own threshold and value for valCal5. If TSegSocR stays below the
        ' threshold, valCal5 keeps TSegSocR.
        If CDbl(AnoInUse) = 2018 Then If TSegSocR >= 7960.8 Then valCal5 = 7960.8D
        If CDbl(AnoInUse) = 2017 Then If TSegSocR >= 7886.4 Then valCal5 = 7886.4D
        rv = CStr(valCal5 + TTSegSocA)
        ParseCantidad11()
        vl = vl & rv
        'RWS-11 Allocated Tips 11
        rv = CStr(TDma + TPropinas)
        ParseCantidad11()
        vl = vl & rv
        'RWS-12 Cuotas de medicare
        rv = CStr(TMedicaR)
        ParseCantidad11()
        vl = vl & rv
        'RWS-13 Tips reported
        rv = CStr(TPropinas)
        ParseCantidad11()
        vl = vl & rv

        'RSW-14 dependem group learningm 11 Segun instruciones del 2018
        vl = vl & Space(11)
        'RWS-15 (CSV) 6 codi Code V 11
        vl = vl & New String("0", 66)
        vl = vl & Space(11)
        'RWS-16 Deferred compesstoan elective 11 '
        vl = vl & New String("0", 44)
        'RWS-17 Nq subject to tax
        vl = vl & Space(11)
        vl = vl & New String("0", 77)
        'RWS-1087 Retirement Plan codigo segun instruciones 2018
        vl = vl & Space(1)
        vl = vl & "1"
        'Third party sick pay indicator 1
        vl = vl & Space(1)
        vl = vl & "0"
        'RWS-1095 1-C Empolyee Prousu codoigo segun instruciones 18
        vl = vl & "0"
        'Rws-18 Reserved
        vl = vl & Space(23) & vbCrLf
        Print(Fi, vl)

        'RO
        vl = "RO"
        'RO-1 Fiiller 9 Blanksc
        vl = vl & Space(9)
        'RO-10701 Dependiente Group Term Printf
        vl = vl & New String("0", 11)
        'RO-10702 Elective deferral a cash or profit plans 11
        vl = vl & New String("0", 11)
        'RO-10704 Deferred compesstoan non Qap
        vl = vl & New String("0", 66)
        'RO-10705 '
        vl = vl & Space(11)
        vl = vl & New String("0", 11)
        'RO-filler 153 Blanckos
        vl = vl & Space(153)
        'RO-10708 Employer Provider Health Coverage 11
        rv = CStr(valCal1)
        ParseCantidad11()
        vl = vl & rv
        'RO-10709 Comissions 11
        rv = CStr(TComisiones)
        ParseCantidad11()
        vl = vl & rv
        'RO-10710 Concessions Individual Provide Health care Coberture 11
        rv = CStr(TConcesiones)
        ParseCantidad11()
        vl = vl & rv
        'RO-10711 Tips and Benefit if Health Coberage 11
        rv = CStr(TPropinas)
        ParseCantidad11()
        vl = vl & rv
        'RO-10712 MICA Reporteable 11
        b = CStr(valCal1 + TComisiones + TConcesiones + TPropinas)
        rv = b
        ParseCantidad11()
        vl = vl & rv
        'RO-10716 Collection Income Tax 11
        rv = CStr(TIncTax)
        ParseCantidad11()
        vl = vl & rv
        'Ro-10719 Retirmente Plans
        rv = CStr(TFondoRetiro)
        ParseCantidad11()
        vl = vl & rv
        'RO-10728 Reserved
        vl = vl & Space(11)
        vl = vl & New String("0", 22)
        vl = vl & Space(128) & vbCrLf
        Print(Fi, vl)

        SumarTotalesW2()
        'RS
        vl = "RS"
        vl = vl & "PR"
        'RIGHT JUSTIFED CEROS IZQUIERDA
        vl = vl & New String("0", 5)
        vl = vl & valor6
        rv = Nn ' numero id al empleado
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
        vl = vl & c
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        vl = vl & ba & bb
        'RS-7 Filler 45 Blakc
        vl = vl & Space(45)
        'RSW-10705 (SSP) El total en 1065
        vl = vl & New String("0", 48)

        vl = vl & Space(31)
        vl = vl & New String("0", 34)
        vl = vl & Space(1)
        vl = vl & New String("0", 22)
        vl = vl & Space(17)
        ' When ck2 is checked, the 8 columns hold "1231" followed by the year, e.g. "12312018".
        ' Otherwise they hold eight zeros, so the width stays 8 for a four-digit year.
        If ck2.Checked Then rv = "1231" & AnoInUse Else rv = New String("0", 8)
        vl = vl & rv

        ' Replaces b, which held the RO sum above, with this employee's stored serial for
        ' AnoInUse, or "" when none exists.
        W2NumSerieVerify()
        ' With no stored serial, NSer is zero-prefixed and c gets the 9-column value that goes
        ' into the record. W2SalvarNumeroSerie then saves the same nine digits.
        ' Finally NSer is incremented; with Option Strict Off the string converts to a number, so
        ' "000000041" becomes 42 for the next employee.
        If b = "" Then
            rv = NSer
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl = vl & c
            W2SalvarNumeroSerie()
            NSer += 1
        Else
            ' A serial already stored for this employee and year is written unchanged, so a rerun
            ' gives the same number as the first run.
            vl = vl & b
        End If
        vl = vl & New String("0", 11)

        rv = CStr(TPlanCua)
        ParseCantidad11()
        vl = vl & rv
        rv = CStr(TGastoRem)
        ParseCantidad11()

        vl = vl & rv

        'RSW-10715 (TGRSC)
        vl = vl & Space(6)
        vl = vl & New String("0", 22)
        'RSW-10725 CSV (CODIGO)
        vl = vl & New String("0", 5)
        'RSW-10726 CCSV 11 Codig CSV CantidadM
        If valCal6 > 0 Then
            rv = valCal6
            ParseCantidad11()
        Else
            rv = New String("0", 11)
        End If

        vl = vl & rv
        'RSW-10727 EPL Family sick leave code
        valor = Space(1)
        If valCal6 > 0 Then valor = "E"
        vl = vl & valor
        'RSW-10729 Reserved 7
        vl = vl & Space(7)

        vl = vl & Space(38)
        'RSW-10729 Horas de elegibilidad para vacanciones
        vl = vl & New String("0", 11)
        vl = vl & Space(2)
        valor = Space(8)
        ' FechaInvertE is always called, but its result is used only when valCal6 > 0.
        c = FechaInvertE(valor7)
        If valCal6 > 0 Then valor = c

        vl = vl & valor
        vl = vl & Space(4) & vbCrLf
        Print(Fi, vl)
        ' Counted only after the RS record is printed, as in the 2019 routine.
        valy += 1

    End Sub
    ''' <summary>
    ''' Writes the closing RT, RU, RV and RF records from valy and the TT totals. It must run after
    ''' every employee routine has finished, since it reads those accumulated values and clears them
    ''' at the end.
    ''' </summary>
    Private Sub Final2017()
        vl = "RT"
        ' Str puts a leading space before a positive number, so Trim removes it before the zero
        ' prefix. For valy = 12 the text is "000000012", and aRight takes 7 characters from it.
        valor = "0000000" & Trim(Str(valy))
        rv = aRight(valor, 7)
        vl = vl & rv
        'RTW-1 Numero 30 Lector Termino Load
        vl = vl & New String("0", 30)

        ' The first 15-column total is the sum of TTsSS and TTsSA.
        b = CStr(TTsSS + TTsSA)
        rv = b
        ParseCantidad15()
        vl = vl & rv

        rv = CStr(TTSegSocR + TTSegSocA)
        ParseCantidad15()
        vl = vl & rv


        rv = CStr(TTDma + TTPropinas)
        ParseCantidad15()
        vl = vl & rv

        rv = CStr(TTMedicaR)
        ParseCantidad15()
        vl = vl & rv

        rv = CStr(TTPropinas)
        ParseCantidad15()
        vl = vl & rv

        'RTW-1090 Dependent Care 15 Blank
        vl = vl & Space(15)
        'RTW-1072 El total de def. comperdad no fiejo
        vl = vl & New String("0", 90)
        'RTW-1072 Tootal 15
        vl = vl & Space(15)
        vl = vl & New String("0", 180)
        '     RW-1072 El total de defereda en el estind clasificada
        vl = vl & Space(98) & vbCrLf
        Print(Fi, vl)

        vl = "RU"
        valor = "0000000" & Trim(Str(valy))
        rv = aRight(valor, 7)
        vl = vl & rv
        '10701 Grupa term declinable
        vl = vl & New String("0", 120)
        '10702 Defered compesattion deferred 15
        ' 10703 A qualified Not Never distribution 15
        vl = vl & Space(15)
        vl = vl & New String("0", 15)
        ' 10704 A dqualifive profite not never dicdtributuc
        'RU-filler 195 Blancko
        vl = vl & Space(195)
        'RU-10708 (vl_cal1) Employee Helps Coberture
        rv = CStr(ValCalT1)
        ParseCantidad15()
        vl = vl & rv
        'RU-10709 Comissions Y 1105b Comissions
        rv = CStr(TTComisiones)
        ParseCantidad15()
        vl = vl & rv
        'RU-10710 1110 concession of individual proveide Health Coverage
        rv = CStr(TTConcesiones)
        ParseCantidad15()
        vl = vl & rv
        ' RU-10712 MICA Reporteable 15
        rv = CStr(TTPropinas)
        ParseCantidad15()
        vl = vl & rv
        ' rv already holds TTPropinas and has been appended. This sum of the four RU amounts is
        ' parsed and appended as a separate field.
        b = CStr(ValCalT1 + TTComisiones + TTConcesiones + TTPropinas)
        rv = b
        'RU-10716 53 Catitad de Collection for the Bs no fijos
        ParseCantidad15()
        vl = vl & rv
        'RU-10717 El Total de interesa de via acumaulado por RW
        rv = CStr(TTIncTax)
        ParseCantidad15()
        vl = vl & rv
        '  RU-10719 El Total de Bs sometido al TR
        rv = CStr(TTFondoRetiro)
        ParseCantidad15()
        vl = vl & rv
        'RU-10728 30
        vl = vl & New String("0", 30)
        vl = vl & Space(23) & vbCrLf
        Print(Fi, vl)

        vl = "RV"
        ' The phone number is taken straight from the masked text box and fitted to 10 columns.
        rv = mTelVoz.Text
        c = TrimToSpace(rv, 10)
        vl = vl & c
        vl = vl & Space(20)

        'RV-10714 La cant de GR
        rv = CStr(TTGastoRem)
        ParseCantidad15()
        vl = vl & rv
        'RV-10715 La cantidades totales spag+RW-1045
        rv = CStr(TTPlanCua)
        ParseCantidad15()
        vl = vl & rv
        'RV-10725 CSV Cantidad Totales
        If ValCalT6 > 0 Then
            rv = CStr(ValCalT6)
            ParseCantidad15()
        Else
            rv = New String("0", 15)
        End If
        vl = vl & rv
        'RV-10730 last year
        vl = vl & New String("0", 30)
        'RV-10731 Cantidad deta Chitdca
        vl = vl & New String("0", 30)
        'CRV-10732 vacinaciones
        vl = vl & Space(375) & vbCrLf
        Print(Fi, vl)

        vl = "RF"
        vl = vl & Space(5)
        'aqui debe de ser el total de registros 8 digti Y RV 9 digitos
        ' 9 + F 1 
        valor = "000000000" & Trim(Str(valy))
        rv = aRight(valor, 9)
        vl = vl & rv
        'RF-1067 Filler 496
        vl = vl & Space(496) & vbCrLf
        Print(Fi, vl)

        ' These calls come only after all four trailer records are printed, because RT, RU and RV
        ' are built from the accumulated values.
        ClearRegVar()
        ClearTotVar()
        ' b and MsgId are set just before the modal dialog is shown.
        b = Fder
        MsgId = "FinExpRegular"
        ErrMsgDialog.ShowDialog()

    End Sub
    ''' <summary>
    ''' Sets b to the NumSerieW2 stored for employee v and year AnoInUse, or leaves it "" when none
    ''' is found.
    ''' </summary>
    Public Sub W2NumSerieVerify()

        sql = "SELECT * FROM W2NumSerieAnual WHERE CodigoEmp=@CodigoEmp AND Ano=@Ano"
        Dim cnn As MySqlConnection
        Dim cmd As MySqlCommand
        cnn = New MySqlConnection(ConnString)
        cmd = cnn.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@CodigoEmp", v)
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        cnn.Open()
        rd = cmd.ExecuteReader()
        ' The handler is installed only after the reader is opened. If no row exists, Read returns
        ' False and reading the column raises an error, which jumps to cancel with b still "".
        On Error GoTo cancel
        ' b is reset first so that a missing row or failed read never leaves an earlier value in
        ' it.
        b = ""
        rd.Read()
        If rd("NumSerieW2") <> "" Then
            b = rd("NumSerieW2")
            GoTo aproved
        End If
' Both labels mark the same point, so the found, empty and error paths all close the reader and
' connection.
aproved:
cancel:
        rd.Close()
        cnn.Close()


    End Sub
    ''' <summary>
    ''' Inserts the last nine characters of rv as the serial for employee v and AnoInUse. Its only
    ''' caller runs it after W2NumSerieVerify found nothing, so one row is added per employee and
    ''' year. The Using blocks dispose the command and connection even if the insert throws.
    ''' </summary>
    Private Sub W2SalvarNumeroSerie()

        sql = "INSERT INTO W2NumSerieAnual (Ano, NumSerieW2, CodigoEmp) VALUES(@Ano, @NumSerieW2, @CodigoEmp)"
        Using cnn As New MySqlConnection(ConnString)
            Using cmd As MySqlCommand = cnn.CreateCommand
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@Ano", AnoInUse)
                cmd.Parameters.AddWithValue("@NumSerieW2", aRight(rv, 9))
                cmd.Parameters.AddWithValue("@CodigoEmp", v)
                cnn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Reads the stored serial into f for CodigoActual, not v. f is cleared first, so a missing row
    ''' (Read returns False and the column access throws) leaves it "" after the catch closes the
    ''' reader and connection.
    ''' </summary>
    Private Sub GetNumeroSerieEsteEmpleado()

        f = ""
        sql = "SELECT * FROM W2NumSerieAnual WHERE Ano=@Ano AND CodigoEmp=@CodigoEmp"
        Dim cnn As MySqlConnection
        Dim cmd As MySqlCommand
        cnn = New MySqlConnection(ConnString)
        cmd = cnn.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        cmd.Parameters.AddWithValue("@CodigoEmp", CodigoActual)
        cnn.Open()
        rd = cmd.ExecuteReader()

        Try
            rd.Read()
            f = rd("NumSerieW2")
            rd.Close()
            cnn.Close()
        Catch ex As Exception
            rd.Close()
            cnn.Close()
        End Try

    End Sub


End Class
