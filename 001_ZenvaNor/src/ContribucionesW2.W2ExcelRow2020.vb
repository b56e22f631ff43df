Imports Microsoft.Office.Interop
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills one spreadsheet row at row i3 from totals that GetDevengadoW2DeUnEmp loads into shared
    ''' fields. If answer comes back as 255 the method returns before writing anything, and i3 is
    ''' not advanced, so the next call reuses the same row.
    ''' </summary>
    Private Sub SetEachW2EmpExcel20()
        GetDevengadoW2DeUnEmp()
        If answer = 255 Then Return
        ProcessDialog.Label1.Text = v
        ' The leading apostrophe makes Excel store the value as text rather than converting it to
        ' a number.
        oSheet.Range("B" & i3).Value = "'" & valor6
        oSheet.Range("C" & i3).Value = Nn
        oSheet.Range("D" & i3).Value = Ni
        oSheet.Range("E" & i3).Value = Np
        oSheet.Range("F" & i3).Value = Nm
        ' A positive valCal6 controls three cells in this row: column G gets valor7, AC is forced
        ' to zero and AI gets "E".
        If valCal6 > 0 Then
            c = valor7
            oSheet.Range("G" & i3).Value = c
        Else
            oSheet.Range("G" & i3).Value = ""
        End If

        oSheet.Range("H" & i3).Value = "'Estados Unidos"
        oSheet.Range("I" & i3).Value = ""
        oSheet.Range("J" & i3).Value = valor1
        oSheet.Range("K" & i3).Value = valor2
        oSheet.Range("L" & i3).Value = ""
        oSheet.Range("M" & i3).Value = ""
        oSheet.Range("N" & i3).Value = valor3
        oSheet.Range("O" & i3).Value = valor4
        oSheet.Range("P" & i3).Value = "'" & valor5

        oSheet.Range("Q" & i3).Value = ""
        oSheet.Range("R" & i3).Value = ""
        oSheet.Range("S" & i3).Value = ""
        oSheet.Range("T" & i3).Value = ""
        oSheet.Range("U" & i3).Value = ""
        oSheet.Range("V" & i3).Value = ""
        oSheet.Range("W" & i3).Value = ""
        oSheet.Range("X" & i3).Value = FormatNumber(TCubSalT, 2)
        oSheet.Range("Y" & i3).Value = FormatNumber(TDonatiT, 2)

        'Tot Seg Social Tip
        b = valCal1 - valCal6
        If b < 0 Then b = 0
        oSheet.Range("Z" & i3).Value = FormatNumber(b, 2)

        'Comisiones
        oSheet.Range("AA" & i3).Value = FormatNumber(TComisiones, 2)

        'Concesiones
        oSheet.Range("AB" & i3).Value = FormatNumber(TConcesiones, 2)

        'Propinas
        If valCal6 > 0 Then
            b = 0
        Else
            b = TPropinas
        End If
        oSheet.Range("AC" & i3).Value = FormatNumber(b, 2)
        oSheet.Range("AD" & i3).Value = FormatNumber(TGastoRem, 2)
        oSheet.Range("AE" & i3).Value = FormatNumber(TIncTax, 2)
        oSheet.Range("AF" & i3).Value = FormatNumber(TFondoRetiro, 2)
        oSheet.Range("AG" & i3).Value = FormatNumber(TPlanCua, 2)
        oSheet.Range("AH" & i3).Value = valCal6

        If valCal6 > 0 Then
            c = "E"
        Else
            c = " "
        End If
        oSheet.Range("AI" & i3).Value = c

        'Codigos de los anticip
        f = ""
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
        oSheet.Range("AJ" & i3).Value = valCal8
        oSheet.Range("AK" & i3).Value = f

        'Codigos de las bonifi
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
        oSheet.Range("AL" & i3).Value = valCal9
        oSheet.Range("AM" & i3).Value = f

        oSheet.Range("AN" & i3).Value = FormatNumber(TAhoDupT, 2)

        ' valCal3 is capped for the years 2020 and 2021 only. For any other year it is left
        ' unchanged.
        If AnoInUse = 2021 Then
            If valCal3 < 142800 Then
            Else
                valCal3 = 142800
            End If
        End If
        If AnoInUse = 2020 Then
            If valCal3 < 137700 Then
            Else
                valCal3 = 137700
            End If
        End If
        oSheet.Range("AO" & i3).Value = FormatNumber(TDss, 2)

        ' valCal5 starts from TSegSocR and is capped when TSegSocR reaches that year's limit.
        valCal5 = TSegSocR
        If AnoInUse = 2021 Then
            If Convert.ToDouble(TSegSocR) < 8853.6 Then
            Else
                valCal5 = 8853.6D
            End If
        End If
        If AnoInUse = 2020 Then
            If Convert.ToDouble(TSegSocR) < 8537.4 Then
            Else
                valCal5 = 8537.4D
            End If

        End If

        ' Column AP holds the sum of the capped valCal5 and TTSegSocA.
        oSheet.Range("AP" & i3).Value = FormatNumber(valCal5 + TTSegSocA, 2)
        oSheet.Range("AQ" & i3).Value = FormatNumber(TPagos + TPropinas, 2)
        oSheet.Range("AR" & i3).Value = FormatNumber(TMedicaR, 2)
        oSheet.Range("AS" & i3).Value = FormatNumber(TPropinas, 2)
        oSheet.Range("AT" & i3).Value = "0.00"
        oSheet.Range("AU" & i3).Value = "0.00"

        ' Moving to the next row here means each call fills exactly one row, and calls must run
        ' one after another.
        i3 = i3 + 1
    End Sub

End Class
