Imports System.Data.Odbc
Imports Ionic.Zip
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports RestSharp
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter


Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinCalcManager
Imports Infragistics.Win.UltraWinComboDateTime
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Documents.Excel
Imports System.Net.Mail
Imports nsoftware.InQB
Imports nsoftware.InQB.UI.WinForms
Imports System.Management

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills worksheet row i3 of oSheet from values already computed elsewhere, then moves i3 down
    ''' one row, so repeated calls write consecutive rows. oSheet and vv must be set before the
    ''' first call.
    ''' </summary>
    Private Sub SetEachW2EmpExcel22()
        ' This call runs before any cell is written. If answer is 255 afterwards, the sub exits
        ' with the row untouched and i3 unchanged, so the next call reuses the same row.
        GetDevengadoW2DeUnEmp()
        If answer = 255 Then Exit Sub
        ProcessDialog.Label1.Text = v
        ' The leading apostrophe makes Excel keep the value as text, so digit strings with leading
        ' zeros stay intact. Columns H and P use the same prefix.
        oSheet.Range("B" & Convert.ToString(i3)).Value = "'" & valor6
        oSheet.Range("C" & Convert.ToString(i3)).Value = Nn
        oSheet.Range("D" & Convert.ToString(i3)).Value = Ni
        oSheet.Range("E" & Convert.ToString(i3)).Value = Np
        oSheet.Range("F" & Convert.ToString(i3)).Value = Nm
        ' Column G gets valor7 only when valCal6 is positive. Otherwise it is cleared to blank.
        If (valCal6 > 0) Then
            c = valor7
            oSheet.Range("G" & Convert.ToString(i3)).Value = c
        Else
            oSheet.Range("G" & Convert.ToString(i3)).Value = ""
        End If

        oSheet.Range("H" & Convert.ToString(i3)).Value = "'Estados Unidos"
        oSheet.Range("I" & Convert.ToString(i3)).Value = ""
        oSheet.Range("J" & Convert.ToString(i3)).Value = valor1
        oSheet.Range("K" & Convert.ToString(i3)).Value = valor2
        oSheet.Range("L" & Convert.ToString(i3)).Value = ""
        oSheet.Range("M" & Convert.ToString(i3)).Value = ""
        oSheet.Range("N" & Convert.ToString(i3)).Value = valor3
        oSheet.Range("O" & Convert.ToString(i3)).Value = valor4
        oSheet.Range("P" & Convert.ToString(i3)).Value = "'" & valor5
        oSheet.Range("Q" & Convert.ToString(i3)).Value = ""

        oSheet.Range("R" & Convert.ToString(i3)).Value = ""
        oSheet.Range("S" & Convert.ToString(i3)).Value = ""
        oSheet.Range("T" & Convert.ToString(i3)).Value = ""
        oSheet.Range("U" & Convert.ToString(i3)).Value = ""
        oSheet.Range("V" & Convert.ToString(i3)).Value = ""
        oSheet.Range("W" & Convert.ToString(i3)).Value = ""
        oSheet.Range("X" & Convert.ToString(i3)).Value = ""
        oSheet.Range("Y" & Convert.ToString(i3)).Value = ""
        oSheet.Range("Z" & Convert.ToString(i3)).Value = ""
        ' FormatNumber with 2 writes a string rounded to two decimals with grouping. For example,
        ' 1234.5 becomes "1,234.50" under a comma-grouping culture.
        oSheet.Range("AA" & Convert.ToString(i3)).Value = FormatNumber(TCubSalT, 2)
        oSheet.Range("AB" & Convert.ToString(i3)).Value = FormatNumber(TDonatiT, 2)
        ' Column AC is valCal1 minus valCal6, floored at zero. For example, valCal1 = 1000 and
        ' valCal6 = 1200 give 0, not -200.
        b = (valCal1 - valCal6)
        If (b < 0) Then b = 0
        oSheet.Range("AC" & Convert.ToString(i3)).Value = FormatNumber(b, 2)
        oSheet.Range("AD" & Convert.ToString(i3)).Value = FormatNumber(TComisiones, 2)
        oSheet.Range("AE" & Convert.ToString(i3)).Value = FormatNumber(TConcesiones, 2)

        ' Column AF shows zero whenever valCal6 is positive and TPropinas otherwise. Column AV
        ' further down writes TPropinas in both cases.
        If (valCal6 > 0) Then
            b = "0"
        Else
            b = TPropinas
        End If

        oSheet.Range("AF" & Convert.ToString(i3)).Value = FormatNumber(b, 2)
        oSheet.Range("AG" & Convert.ToString(i3)).Value = FormatNumber(TGastoRem, 2)
        oSheet.Range("AH" & Convert.ToString(i3)).Value = FormatNumber(TIncTax, 2)
        oSheet.Range("AI" & Convert.ToString(i3)).Value = FormatNumber(TFondoRetiro, 2)
        oSheet.Range("AJ" & Convert.ToString(i3)).Value = FormatNumber(TPlanCua, 2)
        oSheet.Range("AK" & Convert.ToString(i3)).Value = valCal6
        ' Column AL holds "E" when valCal6 is positive and a single space otherwise, matching the
        ' condition used for columns G and AF.
        c = " "
        If (valCal6 > 0) Then c = "E"
        oSheet.Range("AL" & Convert.ToString(i3)).Value = c
        ' Only positive entries of vv(1) to vv(4) are summed into AM, and each one appends its
        ' letter A to D to AN in index order. For example, vv(1) = 50 and vv(3) = 20 give 70 and
        ' "AC". If all four are zero or negative, AM gets 0 and AN is blank.
        f = ""
        valCal8 = 0
        If (vv(1) > 0) Then
            valCal8 = vv(1)
            f = "A"
        End If
        If (vv(2) > 0) Then
            valCal8 = valCal8 + vv(2)
            f = f & "B"
        End If
        If (vv(3) > 0) Then
            valCal8 = valCal8 + vv(3)
            f = f & "C"
        End If
        If (vv(4) > 0) Then
            valCal8 = valCal8 + vv(4)
            f = f & "D"
        End If
        oSheet.Range("AM" & Convert.ToString(i3)).Value = valCal8
        oSheet.Range("AN" & Convert.ToString(i3)).Value = f

        ' This repeats the same scheme for vv(5) to vv(8), with letters F to I, writing the sum to
        ' AO and the letters to AP. vv needs an upper bound of at least 8, or indexing throws
        ' IndexOutOfRangeException.
        f = ""
        valCal9 = 0
        If (vv(5) > 0) Then
            valCal9 = vv(5)
            f = "F"
        End If
        If (vv(6) > 0) Then
            valCal9 = valCal9 + vv(6)
            f = f & "G"
        End If
        If (vv(7) > 0) Then
            valCal9 = valCal9 + vv(7)
            f = f & "H"
        End If
        If (vv(8) > 0) Then
            valCal9 = valCal9 + vv(8)
            f = f & "I"
        End If
        oSheet.Range("AO" & Convert.ToString(i3)).Value = valCal9
        oSheet.Range("AP" & Convert.ToString(i3)).Value = f

        oSheet.Range("AQ" & Convert.ToString(i3)).Value = FormatNumber(TAhoDupT, 2)

        If (valCal3 >= 147000) Then
            valCal3 = 147000
        End If
        oSheet.Range("AR" & Convert.ToString(i3)).Value = FormatNumber(TDss, 2)

        valCal5 = TSegSocR
        If (Convert.ToDouble(TSegSocR) >= 9114) Then
            valCal5 = 9114
        End If
        ' Column AS is the sum of TSegSocR, capped through valCal5, and TTSegSocA. Column AT is the
        ' sum of TPagos and TPropinas, each formatted to two decimals.
        oSheet.Range("AS" & Convert.ToString(i3)).Value = FormatNumber(valCal5 + TTSegSocA, 2)
        oSheet.Range("AT" & Convert.ToString(i3)).Value = FormatNumber(TPagos + TPropinas, 2)
        oSheet.Range("AU" & Convert.ToString(i3)).Value = FormatNumber(TMedicaR, 2)

        oSheet.Range("AV" & Convert.ToString(i3)).Value = FormatNumber(TPropinas, 2)

        ' Columns AW and AX are always written as the fixed text "0.00", whatever the computed
        ' values.
        oSheet.Range("AW" & Convert.ToString(i3)).Value = "0.00"

        oSheet.Range("AX" & Convert.ToString(i3)).Value = "0.00"
        ' The row number advances only after every column has been written. The early exit at the
        ' answer check never reaches this line.
        i3 = i3 + 1
    End Sub

End Class
