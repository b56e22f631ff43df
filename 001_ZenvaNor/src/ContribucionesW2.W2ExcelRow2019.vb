Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Infragistics.Win.UltraWinGrid
Imports GcursorSpace
Imports System.Management
Imports Infragistics.Win
Imports System.Math
Imports ConvertUtility
Imports System.Security.Cryptography
Imports System.Drawing.Color
Imports Newtonsoft.Json.Linq
Imports System.Net.Mail
Imports RestSharp
Imports System.Text.Json

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    Private Sub SetEachW2EmpExcel19()
        GetDevengadoW2DeUnEmp()
        ' When answer is 255 after loading, nothing is written and i3 is not advanced, so the next
        ' employee reuses this row.
        If answer = 255 Then Exit Sub
        ProcessDialog.Label1.Text = v
        ' The leading apostrophe makes Excel keep the value as text instead of converting it to a
        ' number.
        oSheet.Range("B" & CStr(i3)).Value = "'" & valor6
        oSheet.Range("C" & CStr(i3)).Value = Nn
        oSheet.Range("D" & CStr(i3)).Value = Ni
        oSheet.Range("E" & CStr(i3)).Value = Np
        oSheet.Range("F" & CStr(i3)).Value = Nm
        ' Column G gets valor7 only when valCal6 is positive and is blank otherwise.
        If valCal6 > 0 Then
            c = valor7
            oSheet.Range("G" & CStr(i3)).Value = c
        Else
            oSheet.Range("G" & CStr(i3)).Value = ""

        End If
        oSheet.Range("H" & CStr(i3)).Value = "'Estados Unidos"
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
        oSheet.Range("W" & CStr(i3)).Value = FormatNumber(TCubSalT, 2)
        oSheet.Range("X" & CStr(i3)).Value = FormatNumber(TDonatiT, 2)
        ' Column Y is valCal1 less valCal6, floored at zero; for example, 30000 and 2000 give
        ' 28000, while 1000 and 2000 give 0.
        b = valCal1 - valCal6
        If b < 0 Then b = 0
        oSheet.Range("Y" & CStr(i3)).Value = FormatNumber(b, 2)
        oSheet.Range("Z" & CStr(i3)).Value = FormatNumber(TComisiones, 2)
        oSheet.Range("AA" & CStr(i3)).Value = FormatNumber(TConcesiones, 2)
        ' With a positive valCal6, column AB shows zero, though column AR below still shows
        ' TPropinas.
        If valCal6 > 0 Then
            b = 0
        Else
            b = TPropinas
        End If
        oSheet.Range("AB" & CStr(i3)).Value = FormatNumber(b, 2)

        oSheet.Range("AC" & CStr(i3)).Value = FormatNumber(TGastoRem, 2)
        oSheet.Range("AD" & CStr(i3)).Value = FormatNumber(TIncTax, 2)
        oSheet.Range("AE" & CStr(i3)).Value = FormatNumber(TFondoRetiro, 2)
        oSheet.Range("AF" & CStr(i3)).Value = FormatNumber(TPlanCua, 2)
        oSheet.Range("AG" & CStr(i3)).Value = valCal6
        c = " "
        ' AH holds "E" when valCal6 is positive, otherwise a single space.
        If valCal6 > 0 Then c = "E"
        oSheet.Range("AH" & CStr(i3)).Value = c

        f = ""
        ' Each of vv(1) to vv(4) that is positive is added and its letter appended in order; for
        ' example, vv(1)=100 and vv(3)=50 give 150 and "AC". If none is positive, AJ is empty and
        ' AI gets valCal8 as reset here.
        valCal8 = Nothing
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

        oSheet.Range("AI" & CStr(i3)).Value = valCal8
        oSheet.Range("AJ" & CStr(i3)).Value = f

        f = ""
        valCal9 = Nothing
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
        oSheet.Range("AK" & CStr(i3)).Value = valCal9
        oSheet.Range("AL" & CStr(i3)).Value = f
        oSheet.Range("AM" & CStr(i3)).Value = FormatNumber(TAhoDupT, 2)
        If valCal3 < 132900 Then
        Else
            valCal3 = 132900
        End If
        oSheet.Range("AN" & CStr(i3)).Value = FormatNumber(TDss, 2)

        valCal5 = TSegSocR
        If CDbl(TSegSocR) >= 8239.80 Then valCal5 = 8239.8

        ' AO combines TSegSocR, capped through valCal5, with TTSegSocA, and AP combines TPagos with
        ' TPropinas.
        oSheet.Range("AO" & CStr(i3)).Value = FormatNumber(valCal5 + TTSegSocA, 2)
        oSheet.Range("AP" & CStr(i3)).Value = FormatNumber(TPagos + TPropinas, 2)
        oSheet.Range("AQ" & CStr(i3)).Value = FormatNumber(TMedicaR, 2)
        oSheet.Range("AR" & CStr(i3)).Value = FormatNumber(TPropinas, 2)
        oSheet.Range("AS" & CStr(i3)).Value = "0.00"
        oSheet.Range("AT" & CStr(i3)).Value = "0.00"

        ' i3 is advanced only after every column of this row is written.
        i3 += 1

    End Sub
End Class
