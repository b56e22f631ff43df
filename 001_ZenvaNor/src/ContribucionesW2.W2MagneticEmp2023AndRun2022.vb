Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.IO.Compression
Imports System.Math
Imports System.Linq
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes three lines for one employee, in the order RW, RO, RS. Every field is a fixed width,
    ''' so each filler of spaces or zeros holds later fields in their columns. If
    ''' GetDevengadoW2DeUnEmp leaves answer at 255, nothing is written and the caller reports the
    ''' error.
    ''' </summary>
    Private Sub SetCadaEmpleado2023W2()

        ProcessDialog.Label1.Text = v
        GetDevengadoW2DeUnEmp()
        If answer = 255 Then
            Exit Sub
        End If
        vl = "RW"
        vl = vl & valor6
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
        vl = vl & c
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c

        vl = vl & ba
        vl = vl & bb
        vl = vl & Space(45)
        vl = vl & New String("0", 22)
        ' Taxable wages are capped per year: in 2024, valCal1 = 170000 is written as 168600, and
        ' in 2023 the cap is 160200. Other years are not capped.
        b = valCal1
        If AnoInUse = 2024 Then
            If b > 168600 Then
                b = 168600
            End If
        End If
        If AnoInUse = 2023 Then
            If b > 160200 Then
                b = 160200
            End If
        End If
        rv = b
        ' ParseCantidad11 reformats rv in place. Every amount follows the same pattern (set rv,
        ' call, append rv), so rv must be reassigned right before each call.
        ParseCantidad11()
        vl = vl & rv

        Dim segSocR As Decimal = TSegSocR
        If AnoInUse = 2024 Then
            If TSegSocR >= 10453.2 Then segSocR = 10453.2D
        End If
        If AnoInUse = 2023 Then
            If TSegSocR >= 9932.4 Then segSocR = 9932.4D
        End If
        ' The social security field adds TSegSocR, capped at the year's maximum, and TTSegSocA.
        rv = CStr(segSocR + TTSegSocA)
        ParseCantidad11()
        vl = vl & rv
        ' Wages include tips: TPagos 30000 plus TPropinas 1200 is written as 31200.
        rv = CStr(TPagos + TPropinas)
        ParseCantidad11()
        vl = vl & rv
        rv = CStr(TMedicaR)
        ParseCantidad11()
        vl = vl & rv
        rv = TPropinas
        ParseCantidad11()
        vl = vl & rv
        vl = vl & New String("0", 132)

        vl = vl & Space(11)
        vl = vl & New String("0", 55)
        rv = TCubSalT
        ParseCantidad11()
        vl = vl & rv
        vl = vl & New String("0", 11)
        vl = vl & Space(1)
        ' Single-character flags, each a fixed value padded with spaces.
        vl = vl & "1"
        vl = vl & Space(1)
        vl = vl & "0"
        vl = vl & "0"

        vl = vl & Space(23) & vbNewLine

        Print(Fi, vl)

        'TERMINA PRIMER BLOQUE DEL EMPLEADO
        vl = "RO"
        ' The RO record starts here. Its leading zero and space fillers hold column positions
        ' until the net-wage field.
        vl = vl & Space(9)
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 66)
        vl = vl & Space(11)
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 22)
        vl = vl & Space(131)
        '1 - IMPORTANTE: Este Campo debe quedar en Positivo Estandar:
        b = CStr(valCal1 - valCal6)
        If b < 0 Then b = 0

        rv = b
        ParseCantidad11()
        vl = vl & rv
        valcal18 += Val(b)

        rv = TComisiones
        ParseCantidad11()
        vl = vl & rv
        rv = TConcesiones
        ParseCantidad11()
        vl = vl & rv
        rv = TPropinas
        ParseCantidad11()
        vl = vl & rv

        b = CStr(valCal1 - valCal6)
        If b < 0 Then b = 0
        ' Total is the floored net wage plus commissions, concessions and tips. For example, 22000
        ' + 500 + 0 + 1200 = 23700.
        b = CStr(((Val(b) + TComisiones + TConcesiones + TPropinas)))
        rv = b
        ParseCantidad11()
        vl = vl & rv

        rv = TIncTax
        ParseCantidad11()
        vl = vl & rv
        rv = TFondoRetiro
        ParseCantidad11()
        vl = vl & rv

        vl = vl & Space(11)
        vl = vl & New String("0", 22)
        vl = vl & Space(128) & vbNewLine
        Print(Fi, vl)

        ' The RS record repeats the employee name and address block, after "PR" and five zeros.
        vl = "RS"
        vl = vl + "PR"
        vl = vl & New String("0", 5)
        vl = vl & valor6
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
        vl = vl & c
        rv = valor4
        c = TrimToSpace(rv, 2)
        vl = vl & c

        vl = vl & ba
        vl = vl & bb

        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & Space(40)
        vl = vl & Space(1)
        vl = vl & Space(1)
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 11)
        vl = vl & New String("0", 15)
        vl = vl & New String("0", 11)
        vl = vl & Space(2)
        vl = vl & Space(29)
        vl = vl & New String("0", 34)
        vl = vl & Space(1)
        vl = vl & New String("0", 22)
        vl = vl & Space(1)
        vl = vl & Space(9)
        vl = vl & "000.00"
        vl = vl & Space(1)
        ' When ck2 is checked, the field is "1231" plus the year, so 2024 gives "12312024".
        ' Otherwise it is eight zeros. The same checkbox sets the flag in the RE record.
        If ck2.Checked = True Then
            vl = vl & "1231" & AnoInUse
        Else
            vl = vl & "00000000"
        End If
        ' The branch depends on what W2NumSerieVerify leaves in b, which replaces the total
        ' computed above. If b is empty, NSer is padded to nine digits (42 becomes "000000042"),
        ' saved with W2SalvarNumeroSerie and then incremented. Otherwise the value in b is written
        ' as is.
        W2NumSerieVerify()
        If b = "" Then
            rv = NSer
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            vl = vl & c
            W2SalvarNumeroSerie()
            NSer += 1
        Else
            vl = vl & b
        End If

        vl = vl & Space(11)
        rv = TPlanCua
        ParseCantidad11()
        vl = vl & rv
        rv = TGastoRem
        ParseCantidad11()

        vl = vl & rv
        vl = vl & Space(6)
        vl = vl & New String("0", 22)
        vl = vl & New String("0", 5)
        ' valCal6 decides three fields together: its amount, the "E" marker and the date from
        ' FechaInvertE(valor7). When valCal6 is zero, the marker is one space and the date is
        ' eight spaces.
        rv = valCal6
        ParseCantidad11()
        vl = vl & rv
        c = " "
        If valCal6 > 0 Then c = "E"
        vl = vl & c

        vl = vl & Space(2)

        vl = vl & Space(1)
        vl = vl & Space(42)
        vl = vl & New String("0", 11)
        vl = vl & Space(2)
        valor = Space(8)
        c = FechaInvertE(valor7)
        If valCal6 > 0 Then
            valor = c
        End If
        vl = vl & valor
        vl = vl & Space(4) & vbNewLine
        Print(Fi, vl)

        ' valy counts the employees written. The command resets it to zero before the loop.
        valy = valy + 1
    End Sub

    ''' <summary>
    ''' Drives the whole filing. SetParaMagnetico runs first, and an answer of 255 skips to Salir.
    ''' Part1 then writes the RA and RE records. After that, each row of ug3 is written through the
    ''' per-employee routine.
    ''' </summary>
    Private Sub W2MagneticoIRS22CMD()
        SetParaMagnetico()
        If answer = 255 Then
            answer = 0
            GoTo Salir
        End If
        flagg = 0

        ClearRegVar()
        ClearTotVar()
        W2MagneticoIRS2022Part1()
        ' f becomes the last day of the year in year-month-day order (2024 gives "20241231"). It
        ' is set just before ReadPorcientosSegunFecha runs.
        f = AnoInUse & "1231"
        ReadPorcientosSegunFecha()

        valy = 0
        CleanValcals()
        ProcessDialog.Dispose()
        ' valcal18 accumulates net wages across employees, so it is cleared before the first row.
        valcal18 = 0
        ProcessDialog.ShowProcess()
        ProcessDialog.Refresh()
        Try
            With ug3
                If .Rows.Count > -1 Then
                    Dim r As UltraGridRow
                    For Each r In .Rows
                        i2 = r.Index
                        v = .Rows(i2).Cells(0).Value
                        SetCadaEmpleado2022W2()
                        ' When an employee fails, valor and b are set for ErrMsgDialog and control
                        ' jumps to Salir. The lines already printed stay in the file and Final2021
                        ' is skipped.
                        If answer = 255 Then
                            valor = Nn + " " + Np
                            b = v
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            answer = 0
                            GoTo Salir
                        End If
                        ' DoEvents lets the form process input during the loop. flagg, cleared to
                        ' 0 before the loop, is checked after each employee, and a value of 1
                        ' cancels the run.
                        Application.DoEvents()
                        If flagg = 1 Then
                            answer = 0
                            MsgId = "W2MagCancelado"
                            ErrMsgDialog.ShowDialog()
                            GoTo Salir
                        End If
390:
                    Next
                    ' Runs only when every row completes. A cancel, an employee error or any
                    ' exception caught below jumps past it to Salir.
                    Final2021()

                End If
            End With
        Catch ex As Exception
            'Salir del Loop
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

        ' Grabar la ultima pagina aunque no se complete la pagina.
Salir:
410:    FileClose(Fi)
        ' Every path reaches Salir, including the early abort from SetParaMagnetico, so the file
        ' is closed before the dialog is disposed.
        ProcessDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Writes the RA submitter record from the form fields, then the RE employer record. RE takes
    ''' its name and address from SysDatos and its contact fields from the form. The zip split for
    ''' RE leaves ba and bb set for the employee records.
    ''' </summary>
    Private Sub W2MagneticoIRS2022Part1()
        ProcessDialog.Label1.Text = "Ejecutando Inicio Variables"
        Refresh()

        vl = "RA"
        vl = vl + mNumPat.Text
        valor1 = tbPin.Text
        TrimToSpace(valor1, 8)
        vl = vl + valor1
        vl = vl + "1487"
        vl = vl + Space(5)
        ' Either branch adds seven characters: "1" plus the six-character ID, or "0" plus six
        ' spaces.
        If Trim(tbWFID.Text) <> "" Then
            vl = vl + "1"
            valor1 = tbWFID.Text
            x = TrimToSpace(valor1, 6)
            vl = vl + valor1
        Else
            vl = vl + "0"
            vl = vl + Space(6)
        End If
        vl = vl + "99"
        valor1 = tbName.Text
        c = TrimToSpace(valor1, 57)
        vl = vl + c
        valor1 = Trim(tbDir1.Text)
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = Trim(tbDir2.Text)
        ' A blank second address line becomes "." so the field is never all spaces. The repeated
        ' block below does the same.
        If Trim(valor1) = "" Then valor1 = "."
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = tbCiudad.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = tbPais.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 2)
        vl = vl + c
        b = mZipcode.Text
        ' ZipSeparate returns the first part and leaves the second in b1, so b1 must be read
        ' before the next call.
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba
        vl = vl & bb

        vl = vl + Space(45)
        ' El nombre para envio aun cuando fuese 2
        valor1 = tbName.Text
        c = TrimToSpace(valor1, 57)
        vl = vl + c
        'La direccion 1 para envio aun cuando fuera 2
        valor1 = Trim(tbDir1.Text)
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        'Continua Direccion del 2  en el Envio pero con punto si no hay nada
        valor1 = Trim(tbDir2.Text)
        If Trim(valor1) = "" Then valor1 = "."
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = tbCiudad.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = tbPais.Text
        c = TrimToSpace(valor1, 2)
        vl = vl + c
        'Pais
        b = mZipcode.Text
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba
        vl = vl & bb
        'Zip CDE
        vl = vl + Space(45)

        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27)
        vl = vl + c

        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15)
        vl = vl + c

        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5)
        vl = vl + c
        vl = vl + Space(3)
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40)
        vl = vl + c
        vl = vl + Space(3)
        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10)
        vl = vl + c

        vl = vl + "2"

        ' Combo positions 0 to 4 become 1 to 5 and map to A, L, S, P and O.
        b = cbs2.SelectedIndex
        b += 1
        valor1 = " "
        If b = 1 Then
            valor1 = "A"
        End If
        If b = 2 Then
            valor1 = "L"
        End If
        If b = 3 Then
            valor1 = "S"
        End If
        If b = 4 Then
            valor1 = "P"
        End If
        If b = 5 Then
            valor1 = "O"
        End If
        vl = vl + valor1

        vl = vl + Space(12) & vbNewLine
        Print(Fi, vl)
        ProcessDialog.Label1.Text = "Ejecutando Inicio Récord Empleado"
        Refresh()
        vl = "RE"
        ' The year is followed by one character chosen by the radio buttons: rb01 gives a space,
        ' and rb02, rb03 and rb04 give "1", "2" and "3".
        vl = vl + AnoInUse

        If rb01.Checked = True Then
            valor1 = " "
        End If
        If rb02.Checked = True Then
            valor1 = "1"
        End If

        If rb03.Checked = True Then valor1 = "2"
        If rb04.Checked = True Then valor1 = "3"


        vl = vl + valor1
        ' rv is mNumPat.Text passed through ParseChar with "-". It is written once, then a second
        ' time only when rb02 is checked. Otherwise nine spaces keep the width.
        rv = ParseChar(mNumPat.Text, "-")
        vl = vl & rv

        If rb02.Checked = True Then
            valor1 = rv
        Else
            valor1 = Space(9)
        End If
        vl = vl + valor1

        valor1 = "0"
        If ck2.Checked = True Then
            valor1 = "1"
        End If
        vl = vl + valor1
        vl = vl + Space(13)

        valor1 = SysDatos.sNombrePat
        c = TrimToSpace(valor1, 57)
        vl = vl + c

        valor1 = SysDatos.sDir1P
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = SysDatos.sDir2P
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        valor1 = SysDatos.sCiudadP
        c = TrimToSpace(valor1, 22)
        vl = vl + c
        ' Appending two spaces and then taking two characters always fills two columns: "P"
        ' becomes "P ", and an empty value becomes two spaces.
        valor1 = SysDatos.sPaisP + Space(2)
        valor1 = Mid(valor1, 1, 2)
        vl = vl + valor1

        'Zip Default CDE Formato
        b = SysDatos.sZipP
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba
        vl = vl & bb

        vl = vl + Space(1)
        vl = vl + Space(44)

        ' Combo positions 0 to 5 map to R, A, H, M, Q and F.
        If cbs3.SelectedIndex = 0 Then
            valor1 = "R"
        End If
        If cbs3.SelectedIndex = 1 Then
            valor1 = "A"
        End If
        If cbs3.SelectedIndex = 2 Then
            valor1 = "H"
        End If
        If cbs3.SelectedIndex = 3 Then
            valor1 = "M"
        End If
        If cbs3.SelectedIndex = 4 Then
            valor1 = "Q"
        End If
        If cbs3.SelectedIndex = 5 Then
            valor1 = "F"
        End If


        vl = vl + valor1
        vl = vl & "P"
        vl = vl + "0"

        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27)
        vl = vl + c

        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15)
        vl = vl + c

        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5)
        vl = vl + c

        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10)
        vl = vl + c

        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40)
        vl = vl + c
        ' A closing filler of 194 spaces ends the RE record before the line break.
        vl = vl + Space(194) & vbNewLine
        Print(Fi, vl)
    End Sub


End Class
