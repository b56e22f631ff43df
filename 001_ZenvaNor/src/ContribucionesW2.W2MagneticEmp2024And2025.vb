Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices 'para DLL WsPrintNomina.Dll
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinTooltips
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Shared
Imports Infragistics.Win.UltraMessageBox
Imports Ionic.Zip
Imports ConvertUtility.Utils
Imports ConvertUtility
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------
    Private Sub SetCadaEmpleado2024W2()
        'este sub en efecto crea un reporte de W2 disketts ,los que actualmente se generan 
        'como printfile para luego imprimir 
        '-----------------------
        'cambio Formato Diskette W2 V.2024
        '-----------------------

        ProcessDialog.Label1.Text = v

        ' Every total read below (TPagos, TPropinas, TComisiones and the rest) is read only after
        ' this call. If answer comes back as 255, the routine leaves before any line is printed
        ' and before valy is incremented, so that employee gets no partial RW/RO/RS set.
        GetDevengadoW2DeUnEmp()
        If answer = 255 Then Exit Sub
        '-------------------------------------------------
        'w3-campo1
        vl = "RW"
        'w3-campo2
        vl = vl & valor6
        'w3-campo3
        rv = Nn
        ' TrimToSpace gets the value and a width for each text field. The widths used here (15,
        ' 15, 20, 22, 22, 22, 2) are the widths the RS block repeats for the same fields.
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'campo 4
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'campo5
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        'campo6
        vl = vl & Space(4)
        'campo 7 
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 8
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 9
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c

        'campo 10
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        'campo 11
        'campo 12
        vl = vl & ba & bb
        '#?#?#?#?#?#?#?
        vl = vl & Space(45)
        '#?#?#?#?#?#?#?

        'campo 15,16
        'aqui la suma de 9*&c10+11
        'c&c25*9*
        vl = vl & New String("0", 22)

        'campo17
        b = (TPagos + TPropinas + TComisiones + TConcesiones).ToString
        ' Caps the sum of pay, tips, commissions and concessions at 168600 for this field. For
        ' example, 150000 + 20000 + 0 + 0 = 170000 is written as 168600, while 120000 is written
        ' unchanged.
        If CDbl(b) > 168600 Then b = (168600).ToString
        rv = b
        ' ParseCantidad11 works on rv and leaves its result in rv, which is what gets appended. rv
        ' must therefore be set just before each call, as every amount field here does.
        ParseCantidad11()
        vl = vl & rv

        'campo18
        valCal5 = TSegSocR
        If CDbl(TSegSocR) >= 10453.2 Then
            valCal5 = 10453.2
        End If
        ' The field is written from TSegSocR, capped at 10453.2 through valCal5, plus TTSegSocA.
        rv = (valCal5 + TTSegSocA).ToString
        ParseCantidad11()
        vl = vl & rv

        'campo19
        rv = (TPagos + TPropinas + TComisiones + TConcesiones).ToString
        ' The same four-part sum as campo17, but with no cap: the 170000 in the earlier example is
        ' written here as 170000.
        ParseCantidad11()
        vl = vl & rv
        'campo20
        rv = TMedicaR.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo21
        rv = TPropinas.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo22
        vl = vl & New String("0", 132)

        'campo 33
        vl = vl & Space(11)
        'campo34
        vl = vl & New String("0", 55)
        'campo35
        rv = TCubSalT.ToString
        ParseCantidad11()
        vl = vl & rv
        ' campo36
        vl = vl & New String("0", 11)
        'capom 37 38
        vl = vl & Space(1)
        ' A fixed "1" placed between two single blanks, the same for every employee.
        vl = vl & "1"
        vl = vl & Space(1)
        'campo 39
        vl = vl & "0"
        vl = vl & "0"
        vl = vl & Space(23)
        ' Print does not add a line ending, so the CRLF appended here is what ends the RW record
        ' and keeps one record per line.
        vl = vl & vbCrLf

        'Imprimo linea RW
        Print(Fi, vl)

        '------------------------------------------------------
        '-----Deducciones GESPP ----
        '------------------------------------------------------
        'campos6-37 RO
        '1 RO
        vl = "RO"
        'campos 2
        'aqui para la linea de RO serviria el factor9
        '9 campos no mas 62- 126
        vl = vl & Space(9)
        'campos 3-4
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 11)

        'campos 5-12
        vl = vl & New String("0", 66)

        '-----campo 13
        vl = vl & Space(11)


        'campo 14 , pero degberia ser cero no esta definido
        vl = vl & New String("0", 11)
        'campo 15,16
        vl = vl & New String("0", 22)

        'campo17
        vl = vl & New String("0", 11)
        'campo 18
        vl = vl & Space(120)

        'campo19
        b = (valCal1 - valCal6).ToString
        ' valCal1 minus valCal6, floored at zero. For example, 5000 - 6000 = -1000 becomes "0".
        ' Because valcal18 adds Val(b) only after the floor, a negative difference never lowers
        ' that running total.
        If CDbl(b) < 0 Then
            b = (0).ToString
        End If
        rv = b
        ParseCantidad11()
        vl = vl & rv
        'Acumula para los TOTALES 
        valcal18 = valcal18 + Val(b)

        'campo20
        rv = TComisiones.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo21
        rv = TConcesiones.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo22
        rv = TPropinas.ToString
        ParseCantidad11()
        vl = vl & rv

        'campo23
        b = (valCal1 - valCal6).ToString
        If CDbl(b) < 0 Then
            b = (0).ToString
        End If
        ' Adds commissions, concessions and tips to the floored difference. For example, a floored
        ' 0 plus 200 + 0 + 300 gives 500, and 4000 with the same extras gives 4500.
        b = CStr(Val(b) + TComisiones + TConcesiones + TPropinas)
        rv = b
        ParseCantidad11()
        vl = vl & rv

        'CAMPO24
        'aqui me agarro de la deduccion del imcome TAX --campo24
        rv = TIncTax
        ' TIncTax and TFondoRetiro go straight into rv with no arithmetic; ParseCantidad11 alone
        ' shapes them for their fields.
        ParseCantidad11()
        vl = vl & rv

        'Campo 25 . Aqui el fondo de retiro. Lo estoy poniendo en el plan de pension
        'que parece me mantiene dentro de las reglas
        rv = TFondoRetiro
        ParseCantidad11()
        vl = vl & rv
        'Campo26
        vl = vl & Space(11)
        'Campo27
        vl = vl & New String("0", 22)

        'campo28
        vl = vl & Space(128)
        ' Ends the RO record the same way as RW, so the RO line always follows its employee's RW
        ' line in the output.
        vl = vl & vbCrLf
        'Imprimo linea RO
        Print(Fi, vl)

        '------------------------------------------------------
        '-----Empleado datos campos personeles e ingresos por empleado----
        '------------------------------------------------------

        'campos40-55 lineas RS
        'campos2
        'para mutiplicar por 6
        vl = "RS"
        'CAMPO 3
        vl = vl & "PR"
        'CAMPO 4
        vl = vl & New String("0", 5)


        'campos 5, 9 digitos sumarizados del fic o SS
        vl = vl & valor6


        'campos 6-7-8-10
        rv = Nn
        ' The name and address fields repeat the RW content with identical widths, followed by the
        ' same ba & bb pair.
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'blanco
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'blanco
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        'blanco : A partir de febrero  empresas con 10 o mas empl
        vl = vl & Space(4)
        'campo 11 
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 12
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 13
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c

        'campo 14
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        'campo 15
        'aqui son las direcciones. Que deben estar en mayuscula
        vl = vl & ba & bb

        'campo 16-17-18-19
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & Space(40)
        vl = vl & Space(1)
        vl = vl & Space(1)
        '20
        vl = vl & New String("0", 11)
        '21
        vl = vl & New String("0", 11)
        '22
        vl = vl & New String("0", 15)

        'campo23
        vl = vl & New String("0", 11)
        'Campo 24 , 25  No aplica
        vl = vl & Space(2)
        vl = vl & Space(29)
        'campo26
        vl = vl & New String("0", 34)
        'campo 27 campo 28
        vl = vl & Space(1)
        vl = vl & New String("0", 22)
        'campo 29 blanco
        vl = vl & Space(1)
        'campo30
        '--------Alternative_Statutory-Employee
        vl = vl & Space(9)
        'campo31
        vl = vl & "000.00"
        'campo32 Con blanco =
        vl = vl & Space(1)
        ' The unchecked branch writes eight zeros into the same slot.
        If ck2.Checked Then
            vl = vl & "1231" + AnoInUse
        Else
            vl = vl & "00000000"
        End If
        ' The branch reads b after W2NumSerieVerify. When b is empty, a new serial is taken from
        ' NSer; any other value in b is written as the serial, and NSer is left unchanged.
        W2NumSerieVerify()
        If b = "" Then
            rv = NSer  'Numero de serie secuencial de 9 digitos
            ' Nine zeros are placed in front of the counter before aRight with 9. This way a short
            ' counter value such as "43" is never shorter than the field it fills.
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl = vl & c
            ' W2SalvarNumeroSerie is called while NSer still holds the padded value just written.
            ' The increment comes afterwards, so the value saved is the one printed on this line,
            ' not the next one.
            W2SalvarNumeroSerie()
            NSer += 1
        Else
            vl = vl & b
        End If
        'Campo 34 No aplica
        vl = vl & Space(11)
        'Campo35 Plan cafeteria
        rv = TPlanCua
        ParseCantidad11()
        vl = vl & rv
        'Campo36 Gasto remb
        rv = TGastoRem
        ParseCantidad11()
        vl = vl & rv

        'Campo37 No aplica
        vl = vl & Space(6)
        'Campo38 No_aplica dependiente Fica 00400.40
        vl = vl & New String("0", 22)

        'Campo39 Cantidade reportando
        vl = vl & New String("0", 5)
        'Campo40 CotizaTipsImssRS
        rv = valCal6
        ' valCal6 drives three RS fields: this amount, the "E" flag two steps below, and the date
        ' in campo47. All three use the same valCal6 > 0 test.
        ParseCantidad11()
        vl = vl & rv
        'Campo41 E.T.F. si excede Imss tips
        c = " "
        ' Written as "E" only when valCal6 is positive, otherwise as a single blank, so the line
        ' length is the same either way.
        If valCal6 > 0 Then c = "E"
        vl = vl & c
        'Campo42 Blanco

        vl = vl & Space(2)
        'Campo43 poliza seguro
        vl = vl & Space(1)
        'Campo44 NoAplica
        vl = vl & Space(42)
        'Campo45 Contribucion IMSS empresa
        vl = vl & New String("0", 11)
        'CAMPO46 Blanco ,es un espacio
        vl = vl & Space(2)
        'Campo47 no aplica
        'Voy a entrar la fecha de la rm para las propinas
        valor = Space(8)
        ' FechaInvertE is always called, but its result is used only when valCal6 is positive.
        ' Otherwise the eight blanks set just above stay in the field.
        c = FechaInvertE(valor7)
        If valCal6 > 0 Then
            valor = c
        End If
        vl = vl & valor
        '------Campo 48  8months and days start employment
        'Campo49 nosabrevistavacio
        '-------Campo50 W2 for Puerto Rico employee
        vl = vl & Space(4)
        vl = vl & vbCrLf
        'Imprimo linea RS
        Print(Fi, vl)

        ' Counts employees whose three lines were all printed. Employees skipped by the answer =
        ' 255 exit are not counted.
        valy = valy + 1

    End Sub
    '------------------------------------------------------------------------------------------
    Private Sub SetCadaEmpleado2025W2()
        'este sub en efecto crea un reporte de W2 disketts ,los que actualmente se generan 
        'como printfile para luego imprimir 
        '-----------------------
        'cambio Formato Diskette W2 V.2025
        '-----------------------
        ProcessDialog.Label1.Text = v

        ' Same record layout and order of steps as SetCadaEmpleado2024W2. The differences in the
        ' lines below are the campo17 cap of 176100, the campo18 threshold of 10918.2, and campo21
        ' being built from an empty rv instead of TPropinas.
        GetDevengadoW2DeUnEmp()
        If answer = 255 Then Exit Sub
        '-------------------------------------------------
        'w3-campo1
        vl = "RW"
        'w3-campo2
        vl = vl & valor6
        'w3-campo3
        rv = Nn
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'campo 4
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'campo5
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        'campo6
        vl = vl & Space(4)
        'campo 7 
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 8
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 9
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c

        'campo 10
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        'campo 11
        'campo 12
        vl = vl & ba & bb
        '#?#?#?#?#?#?#?
        vl = vl & Space(45)
        '#?#?#?#?#?#?#?

        'campo 15,16
        'aqui la suma de 9*&c10+11
        'c&c25*9*
        vl = vl & New String("0", 22)

        'campo17
        b = (TPagos + TPropinas + TComisiones + TConcesiones).ToString
        ' With the cap at 176100, a sum of 180000 is written as 176100, while 170000 now passes
        ' through unchanged.
        If CDbl(b) > 176100 Then b = (176100).ToString
        rv = b
        ParseCantidad11()
        vl = vl & rv

        'campo18
        valCal5 = TSegSocR
        If CDbl(TSegSocR) >= 10918.2 Then
            valCal5 = 10918.2
        End If
        ' As in the 2024 routine, the value written is TSegSocR capped through valCal5, plus TTSegSocA.
        rv = (valCal5 + TTSegSocA).ToString
        ParseCantidad11()
        vl = vl & rv

        'campo19
        rv = (TPagos + TPropinas + TComisiones + TConcesiones).ToString
        ' The four-part sum is written uncapped here, so 180000 stays 180000 even though campo17
        ' holds 176100.
        ParseCantidad11()
        vl = vl & rv
        'campo20
        rv = TMedicaR.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo21
        'Sobre la remun IMSS de tips
        rv = ""
        ParseCantidad11()
        vl = vl & rv
        'campo22
        vl = vl & New String("0", 132)

        'campo 33
        vl = vl & Space(11)
        'campo34
        vl = vl & New String("0", 55)
        'campo35
        rv = TCubSalT.ToString
        ParseCantidad11()
        vl = vl & rv
        ' campo36
        vl = vl & New String("0", 11)
        'capom 37 38
        vl = vl & Space(1)
        vl = vl & "1"
        vl = vl & Space(1)
        'campo 39
        vl = vl & "0"
        vl = vl & "0"
        vl = vl & Space(23)
        vl = vl & vbCrLf

        'Imprimo linea RW
        Print(Fi, vl)

        '------------------------------------------------------
        '-----Deducciones GESPP ----
        '------------------------------------------------------
        'campos6-37 RO
        '1 RO
        vl = "RO"
        'campos 2
        'aqui para la linea de RO serviria el factor9
        '9 campos no mas 62- 126
        vl = vl & Space(9)
        'campos 3-4
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 11)

        'campos 5-12
        vl = vl & New String("0", 66)

        '-----campo 13
        vl = vl & Space(11)


        'campo 14 , pero degberia ser cero no esta definido
        vl = vl & New String("0", 11)
        'campo 15,16
        vl = vl & New String("0", 22)

        'campo17
        vl = vl & New String("0", 11)
        'campo 18
        vl = vl & Space(120)

        'campo19
        b = (valCal1 - valCal6).ToString
        ' Floored at zero before valcal18 accumulates it. For example, 3000 - 1200 = 1800 is
        ' written and added, while 1000 - 1200 is written and added as 0.
        If CDbl(b) < 0 Then
            b = (0).ToString
        End If
        rv = b
        ParseCantidad11()
        vl = vl & rv
        'Acumula para los TOTALES 
        valcal18 = valcal18 + Val(b)

        'campo20
        rv = TComisiones.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo21
        rv = TConcesiones.ToString
        ParseCantidad11()
        vl = vl & rv
        'campo22
        rv = TPropinas.ToString
        ParseCantidad11()
        vl = vl & rv

        'campo23
        b = (valCal1 - valCal6).ToString
        If CDbl(b) < 0 Then
            b = (0).ToString
        End If
        ' For example, 1800 + 150 + 0 + 250 = 2200 is written in campo23.
        b = CStr(Val(b) + TComisiones + TConcesiones + TPropinas)
        rv = b
        ParseCantidad11()
        vl = vl & rv

        'CAMPO24
        'aqui me agarro de la deduccion del imcome TAX --campo24
        rv = TIncTax
        ParseCantidad11()
        vl = vl & rv

        'Campo 25 . Aqui el fondo de retiro. Lo estoy poniendo en el plan de pension
        'que parece me mantiene dentro de las reglas
        rv = TFondoRetiro
        ParseCantidad11()
        vl = vl & rv
        'Campo26
        vl = vl & Space(11)
        'Campo27
        vl = vl & New String("0", 22)

        'campo28
        vl = vl & Space(128)
        vl = vl & vbCrLf
        'Imprimo linea RO
        Print(Fi, vl)

        '------------------------------------------------------
        '-----Empleado datos campos personeles e ingresos por empleado----
        '------------------------------------------------------

        'campos40-55 lineas RS
        'campos2
        'para mutiplicar por 6
        vl = "RS"
        'CAMPO 3
        vl = vl & "PR"
        'CAMPO 4
        vl = vl & New String("0", 5)


        'campos 5, 9 digitos sumarizados del fic o SS
        vl = vl & valor6


        'campos 6-7-8-10
        rv = Nn
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'blanco
        rv = Ni
        c = TrimToSpace(rv, 15)
        vl = vl & c
        'blanco
        rv = Np
        c = TrimToSpace(rv, 20)
        vl = vl & c
        'blanco : A partir de febrero  empresas con 10 o mas empl
        vl = vl & Space(4)
        'campo 11 
        rv = valor1
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 12
        rv = valor2
        c = TrimToSpace(rv, 22)
        vl = vl & c
        'campo 13
        rv = valor3
        c = TrimToSpace(rv, 22)
        vl = vl & c

        'campo 14
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c
        'campo 15
        'aqui son las direcciones. Que deben estar en mayuscula
        vl = vl & ba & bb

        'campo 16-17-18-19
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & Space(40)
        vl = vl & Space(1)
        vl = vl & Space(1)
        '20
        vl = vl & New String("0", 11)
        '21
        vl = vl & New String("0", 11)
        '22
        vl = vl & New String("0", 15)

        'campo23
        vl = vl & New String("0", 11)
        'Campo 24 , 25  No aplica
        vl = vl & Space(2)
        vl = vl & Space(29)
        'campo26
        vl = vl & New String("0", 34)
        'campo 27 campo 28
        vl = vl & Space(1)
        vl = vl & New String("0", 22)
        'campo 29 blanco
        vl = vl & Space(1)
        'campo30
        '--------Alternative_Statutory-Employee
        vl = vl & Space(9)
        'campo31
        vl = vl & "000.00"
        'campo32 Con blanco =

        vl = vl & Space(1)
        ' A checked ck2 writes "1231" followed by AnoInUse, and an unchecked one writes eight
        ' zeros, exactly as in the 2024 routine.
        If ck2.Checked Then
            vl = vl & "1231" + AnoInUse
        Else
            vl = vl & "00000000"
        End If

        ' The serial logic is shared with the 2024 routine: an empty b takes the padded NSer,
        ' saves it, then increments NSer; any other value in b is written as it is.
        W2NumSerieVerify()
        If b = "" Then
            rv = NSer  'Numero de serie secuencial de 9 digitos
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl = vl & c
            W2SalvarNumeroSerie()
            NSer += 1
        Else
            vl = vl & b
        End If
        'Campo 34 No aplica
        vl = vl & Space(11)
        'Campo35 Plan cafeteria
        rv = TPlanCua
        ParseCantidad11()
        vl = vl & rv
        'Campo36 Gasto remb
        rv = TGastoRem
        ParseCantidad11()
        vl = vl & rv

        'Campo37 No aplica
        vl = vl & Space(6)
        'Campo38 No_aplica dependiente Fica 00400.40
        vl = vl & New String("0", 22)

        'Campo39 Cantidade reportando
        vl = vl & New String("0", 5)
        'Campo40 CotizaTipsImssRS
        rv = valCal6
        ParseCantidad11()
        vl = vl & rv
        'Campo41 E.T.F. si excede Imss tips
        c = " "
        ' The "E" flag and the campo47 date below both depend on valCal6 being greater than zero.
        If valCal6 > 0 Then c = "E"
        vl = vl & c
        'Campo42 Blanco

        vl = vl & Space(2)
        'Campo43 poliza seguro
        vl = vl & Space(1)
        'Campo44 NoAplica
        vl = vl & Space(42)
        'Campo45 Contribucion IMSS empresa
        vl = vl & New String("0", 11)
        'CAMPO46 Blanco ,es un espacio
        vl = vl & Space(2)
        'Campo47 no aplica
        'Voy a entrar la fecha de la rm para las propinas
        valor = Space(8)
        c = FechaInvertE(valor7)
        ' Only a positive valCal6 replaces the eight blanks with FechaInvertE's result.
        If valCal6 > 0 Then
            valor = c
        End If
        vl = vl & valor
        '------Campo 48  8months and days start employment
        'Campo49 nosabrevistavacio
        '-------Campo50 W2 for Puerto Rico employee
        vl = vl & Space(4)
        vl = vl & vbCrLf
        'Imprimo linea RS
        Print(Fi, vl)

        ' Incremented only after the RS line is printed, so it matches the number of employees
        ' written by this routine.
        valy = valy + 1

    End Sub

    ''' <summary>
    ''' MsgId is set before ShowDialog is called. ShowDialog is modal, so the click handler returns
    ''' only after ErrMsgDialog is closed.
    ''' </summary>
    Private Sub ub30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub30.Click
        MsgId = "ExpAgente"
        ErrMsgDialog.ShowDialog()
    End Sub

End Class
