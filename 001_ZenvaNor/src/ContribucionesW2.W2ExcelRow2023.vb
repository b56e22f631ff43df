Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

#Region "SetEachW2EmpExcel2023"
    ''' <summary>
    ''' Writes one employee's row at row i3, columns B through AY, then advances i3, so repeated
    ''' calls fill consecutive rows.
    ''' </summary>
    Private Sub SetEachW2EmpExcel23()
        ' Gathers the employee's figures first; the values written below come from state this call
        ' leaves behind.
        Call GetDevengadoW2DeUnEmp()
        ' When answer is 255 the method leaves before touching the sheet, so no row is written and
        ' i3 stays the same, letting the next employee take that row.
        If answer = 255 Then
            Exit Sub
        End If

        'INICIAMOS CON RENGLONES EN DETALLE
        ProcessDialog.Label1.Text = v

        'AB CARRIER PAY
        oSheet.Range("B" & i3, System.Reflection.Missing.Value).Value = "'" & valor6

        'C
        oSheet.Range("C" & i3, System.Reflection.Missing.Value).Value = Nn

        'D
        oSheet.Range("D" & i3, System.Reflection.Missing.Value).Value = Ni

        'E
        oSheet.Range("E" & i3, System.Reflection.Missing.Value).Value = Np

        'F
        oSheet.Range("F" & i3, System.Reflection.Missing.Value).Value = Nm

        'G
        If valCal6 > 0 Then
            ' Column G gets valor7 only when valCal6 is positive; otherwise the cell is blanked.
            c = valor7
            oSheet.Range("G" & i3, System.Reflection.Missing.Value).Value = c
        Else
            oSheet.Range("G" & i3, System.Reflection.Missing.Value).Value = ""
        End If

        'H
        oSheet.Range("H" & i3, System.Reflection.Missing.Value).Value = "'" & "Estados Unidos"

        'I
        oSheet.Range("I" & i3, System.Reflection.Missing.Value).Value = ""

        'J    NUMERO DE CONTROL INTERNO
        oSheet.Range("J" & i3, System.Reflection.Missing.Value).Value = valor1

        'K  NSS
        oSheet.Range("K" & i3, System.Reflection.Missing.Value).Value = valor2

        'L
        oSheet.Range("L" & i3, System.Reflection.Missing.Value).Value = ""

        'M
        oSheet.Range("M" & i3, System.Reflection.Missing.Value).Value = ""

        'N
        oSheet.Range("N" & i3, System.Reflection.Missing.Value).Value = valor3

        'O
        oSheet.Range("O" & i3, System.Reflection.Missing.Value).Value = valor4

        'P INICIO Y FIN
        oSheet.Range("P" & i3, System.Reflection.Missing.Value).Value = "'" & valor5

        'Q
        oSheet.Range("Q" & i3, System.Reflection.Missing.Value).Value = ""

        'R
        oSheet.Range("R" & i3, System.Reflection.Missing.Value).Value = ""

        'S
        oSheet.Range("S" & i3, System.Reflection.Missing.Value).Value = ""

        'T
        oSheet.Range("T" & i3, System.Reflection.Missing.Value).Value = ""

        'U
        oSheet.Range("U" & i3, System.Reflection.Missing.Value).Value = ""

        'V
        oSheet.Range("V" & i3, System.Reflection.Missing.Value).Value = ""

        'W
        oSheet.Range("W" & i3, System.Reflection.Missing.Value).Value = ""

        'X
        oSheet.Range("X" & i3, System.Reflection.Missing.Value).Value = ""

        'Y
        oSheet.Range("Y" & i3, System.Reflection.Missing.Value).Value = ""

        'Z
        oSheet.Range("Z" & i3, System.Reflection.Missing.Value).Value = ""

        'AA
        oSheet.Range("AA" & i3, System.Reflection.Missing.Value).Value = ""

        'AB
        oSheet.Range("AB" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TCubSalT, 2)

        'AC
        oSheet.Range("AC" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TDonatiT, 2)

        'AD
        b = valCal1 - valCal6
        ' Clamps the difference at zero, e.g. valCal1 1000 and valCal6 1500 give -500, which is
        ' written as 0.00.
        If b < 0 Then
            b = 0
        End If
        ' FormatNumber with 2 returns a string rounded to two decimals with digit grouping, so
        ' amount columns like this receive text such as "1,234.50" rather than a number.
        oSheet.Range("AD" & i3, System.Reflection.Missing.Value).Value = FormatNumber(b, 2)

        'AE
        oSheet.Range("AE" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TComisiones, 2)

        'AF
        oSheet.Range("AF" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TConcesiones, 2)

        'AG
        If valCal6 > 0 Then
            ' Tips in AG are zeroed whenever valCal6 is positive, while AU and AW below still
            ' include TPropinas in every case.
            b = 0
        Else
            b = TPropinas
        End If

        ' Reuses b, so this write must follow the If above that resets it; otherwise the AD value
        ' would be written again.
        oSheet.Range("AG" & i3, System.Reflection.Missing.Value).Value = FormatNumber(b, 2)

        'AH
        oSheet.Range("AH" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TGastoRem, 2)

        'AI
        oSheet.Range("AI" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TIncTax, 2)

        'AJ
        oSheet.Range("AJ" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TFondoRetiro, 2)

        'AK
        oSheet.Range("AK" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TPlanCua, 2)

        'AL  CODIGO 457

        oSheet.Range("AL" & i3, System.Reflection.Missing.Value).Value = valCal6

        ' AM carries "E" when valCal6 is positive and a single space otherwise.
        c = " "
        If valCal6 > 0 Then
            c = "E"
        End If

        'AM
        oSheet.Range("AM" & i3, System.Reflection.Missing.Value).Value = c

        'AN  CODIGO  457B
        f = ""
        ' Adds the positive entries of vv(1) to vv(4) into AN and lists a letter A to D for each
        ' one present in AO, e.g. vv(1)=50, vv(3)=20 gives 70 and "AC"; zero and negative entries
        ' add nothing.
        valCal8 = 0
        If vv(1) > 0 Then
            valCal8 = vv(1)
            f = "A"
        End If
        If vv(2) > 0 Then
            valCal8 = valCal8 + vv(2)
            f = f & "B"
        End If
        If vv(3) > 0 Then
            valCal8 = valCal8 + vv(3)
            f = f & "C"
        End If
        If vv(4) > 0 Then
            valCal8 = valCal8 + vv(4)
            f = f & "D"
        End If
        oSheet.Range("AN" & i3, System.Reflection.Missing.Value).Value = valCal8

        'AO  CODIGO  457F
        oSheet.Range("AO" & i3, System.Reflection.Missing.Value).Value = f

        f = ""
        valCal9 = 0
        If vv(5) > 0 Then
            valCal9 = vv(5)
            f = "F"
        End If
        If vv(6) > 0 Then
            valCal9 = valCal9 + vv(6)
            f = f & "G"
        End If
        If vv(7) > 0 Then
            valCal9 = valCal9 + vv(7)
            f = f & "H"
        End If
        If vv(8) > 0 Then
            valCal9 = valCal9 + vv(8)
            f = f & "I"
        End If
        'AP  CODIGO  457G
        oSheet.Range("AP" & i3, System.Reflection.Missing.Value).Value = valCal9

        'AQ  CODIGO  457H
        oSheet.Range("AQ" & i3, System.Reflection.Missing.Value).Value = f

        'AR
        oSheet.Range("AR" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TAhoDupT, 2)

        'AS
        If valCal3 < 160200 Then
        Else
            valCal3 = 160200
        End If

        oSheet.Range("AS" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TDss, 2)

        'AT  SE LLENA CON 3371/3372 NO LLENAR ESTE CAMPO2
        valCal5 = TSegSocR
        If TSegSocR >= 9932.4 Then
            valCal5 = 9932.4
        End If
        oSheet.Range("AT" & i3, System.Reflection.Missing.Value).Value = FormatNumber(valCal5 + TTSegSocA, 2)

        'AU
        oSheet.Range("AU" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TPagos + TPropinas, 2)

        'AV
        oSheet.Range("AV" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TMedicaR, 2)

        'AW
        oSheet.Range("AW" & i3, System.Reflection.Missing.Value).Value = FormatNumber(TPropinas, 2)

        'AX
        oSheet.Range("AX" & i3, System.Reflection.Missing.Value).Value = "0.00"

        'AY
        oSheet.Range("AY" & i3, System.Reflection.Missing.Value).Value = "0.00"

        ' Moves to the next row only after the whole row is written, so an early exit above leaves
        ' the row free for the next employee.
        i3 = i3 + 1
    End Sub

#End Region


End Class
