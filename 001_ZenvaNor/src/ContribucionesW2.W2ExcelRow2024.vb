Imports RestSharp
Imports gCursor.Cursor
Imports Newtonsoft.Json
Imports System.Text.Json
Imports MySqlConnector
Imports nsoftware.InQB
Imports Infragistics.Win.UltraWinGrid
Imports ConvertUtility

Partial Public Class ContribucionesW2
    Inherits Form

    ''' <summary>
    ''' Loads one employee's totals through GetDevengadoW2DeUnEmp, writes columns B to AY of row i3,
    ''' then advances i3, so a caller loops over employees and calls this once per employee.
    ''' </summary>
    Private Sub SetEachW2EmpExcel24()

        GetDevengadoW2DeUnEmp()

        ' An answer of 255 leaves before any write and before i3 moves, so that row stays free for
        ' the next employee.
        If answer = 255 Then Exit Sub

        ProcessDialog.Label1.Text = v

        ' The leading apostrophe makes Excel store the value as text, keeping leading zeros.
        oSheet.Range("B" & CStr(i3)).Value = "'" & valor6
        oSheet.Range("C" & CStr(i3)).Value = Nn
        oSheet.Range("D" & CStr(i3)).Value = Ni
        oSheet.Range("E" & CStr(i3)).Value = Np
        oSheet.Range("F" & CStr(i3)).Value = Nm

        ' Column G gets valor7 only when valCal6 is positive, the same test that sets the "E" flag
        ' in AM.
        If valCal6 > 0 Then
            c = valor7
            oSheet.Range("G" & CStr(i3)).Value = c
        Else
            oSheet.Range("G" & CStr(i3)).Value = ""
        End If

        oSheet.Range("H" & CStr(i3)).Value = "'" & "Estados Unidos"
        oSheet.Range("I" & CStr(i3)).Value = ""
        oSheet.Range("J" & CStr(i3)).Value = valor1
        oSheet.Range("K" & CStr(i3)).Value = valor2
        oSheet.Range("L" & CStr(i3)).Value = ""
        oSheet.Range("M" & CStr(i3)).Value = ""
        oSheet.Range("N" & CStr(i3)).Value = valor3
        oSheet.Range("O" & CStr(i3)).Value = valor4
        oSheet.Range("P" & CStr(i3)).Value = "'" & valor5
        oSheet.Range("Q" & CStr(i3)).Value = ""
        oSheet.Range("R" & CStr(i3)).Value = ""
        oSheet.Range("S" & CStr(i3)).Value = ""
        oSheet.Range("T" & CStr(i3)).Value = ""
        oSheet.Range("U" & CStr(i3)).Value = ""
        oSheet.Range("V" & CStr(i3)).Value = ""
        oSheet.Range("W" & CStr(i3)).Value = ""
        oSheet.Range("X" & CStr(i3)).Value = ""
        oSheet.Range("Y" & CStr(i3)).Value = ""
        oSheet.Range("Z" & CStr(i3)).Value = ""
        oSheet.Range("AA" & CStr(i3)).Value = ""

        oSheet.Range("AB" & CStr(i3)).Value = FormatNumber(TCubSalT, 2)
        oSheet.Range("AC" & CStr(i3)).Value = FormatNumber(TDonatiT, 2)
        ' Clamped at zero: valCal1 30000 and valCal6 5000 give 25,000.00, while valCal6 above
        ' valCal1 gives 0.00.
        b = valCal1 - valCal6
        If b < 0 Then b = 0
        oSheet.Range("AD" & CStr(i3)).Value = FormatNumber(b, 2)
        oSheet.Range("AE" & CStr(i3)).Value = FormatNumber(TComisiones, 2)
        oSheet.Range("AF" & CStr(i3)).Value = FormatNumber(TConcesiones, 2)
        b = 0
        oSheet.Range("AG" & CStr(i3)).Value = FormatNumber(b, 2)
        oSheet.Range("AH" & CStr(i3)).Value = FormatNumber(TGastoRem, 2)
        oSheet.Range("AI" & CStr(i3)).Value = FormatNumber(TIncTax, 2)
        oSheet.Range("AJ" & CStr(i3)).Value = FormatNumber(TFondoRetiro, 2)
        oSheet.Range("AK" & CStr(i3)).Value = FormatNumber(TPlanCua, 2)

        ' AL takes valCal6 unformatted, and AM gets "E" when it is positive or a single space
        ' otherwise.
        oSheet.Range("AL" & CStr(i3)).Value = valCal6
        c = " "
        If valCal6 > 0 Then c = "E"
        oSheet.Range("AM" & CStr(i3)).Value = c

        ' Sums only the positive vv(1) to vv(4) and appends their letters in order, so vv(1)=100
        ' and vv(3)=50 give 150 and "AC"; all zero gives 0 and "".
        f = ""       'Selective categories
        valCal8 = 0
        If vv(1) > 0 Then
            valCal8 = vv(1)
            f = "A"
        End If

        If vv(2) > 0 Then
            valCal8 += vv(2)
            f += "B"
        End If

        If vv(3) > 0 Then
            valCal8 += vv(3)
            f += "C"
        End If

        If vv(4) > 0 Then
            valCal8 += vv(4)
            f += "D"
        End If

        oSheet.Range("AN" & CStr(i3)).Value = valCal8
        oSheet.Range("AO" & CStr(i3)).Value = f

        ' Same scheme for vv(5) to vv(8) with letters F to I.
        f = ""       'Count,Exec
        valCal9 = 0
        If vv(5) > 0 Then
            valCal9 = vv(5)
            f = "F"
        End If

        If vv(6) > 0 Then
            valCal9 += vv(6)
            f += "G"
        End If

        If vv(7) > 0 Then
            valCal9 += vv(7)
            f += "H"
        End If

        If vv(8) > 0 Then
            valCal9 += vv(8)
            f += "I"
        End If

        oSheet.Range("AP" & CStr(i3)).Value = valCal9
        oSheet.Range("AQ" & CStr(i3)).Value = f


        oSheet.Range("AR" & CStr(i3)).Value = FormatNumber(TAhoDupT, 2)

        ' The cap changes the shared valCal3 in place, so it stays capped after this call.
        If valCal3 >= 168600 Then valCal3 = 168600

        ' AS and AU hold the same sum, for example 20000+500+1000+0 gives 21,500.00.
        oSheet.Range("AS" & CStr(i3)).Value = FormatNumber(TPagos + TPropinas + TComisiones + TConcesiones, 2)

        Dim segSocR = TSegSocR
        ' The tax is capped at the year's maximum, as the text-file writers of 2025 and 2026 cap it.
        If AnoInUse = 2024 AndAlso segSocR >= 10453.2 Then segSocR = 10453.2
        If AnoInUse = 2025 AndAlso segSocR >= 10918.2 Then segSocR = 10918.2
        If AnoInUse >= 2026 AndAlso segSocR >= 11439 Then segSocR = 11439

        oSheet.Range("AT" & CStr(i3)).Value = FormatNumber(segSocR + TTSegSocA, 2)



        oSheet.Range("AU" & CStr(i3)).Value = FormatNumber(TPagos + TPropinas + TComisiones + TConcesiones, 2)
        oSheet.Range("AV" & CStr(i3)).Value = FormatNumber(TMedicaR, 2)
        oSheet.Range("AW" & CStr(i3)).Value = FormatNumber(TPropinas, 2)
        ' AX and AY always receive the fixed text "0.00".
        oSheet.Range("AX" & CStr(i3)).Value = "0.00"
        oSheet.Range("AY" & CStr(i3)).Value = "0.00"

        ' Moves to the next row only after every column is written.
        i3 += 1
    End Sub


End Class
