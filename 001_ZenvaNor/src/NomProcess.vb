Imports ZenvaNor.AimImpCalc
Imports System.Globalization
Imports MySqlConnector
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Drawing.Text
Imports System.Text
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Withholding, monthly-total and company-opening routines that pass data through shared module and
''' global variables. Callers load inputs such as c2, eDepen, FechaEnUso, Fb, rv, TotTmp or f before
''' a call, and read the results from Amt, valcal, TotBal, the p* rate globals and the status code
''' in answer. Because the state is shared, two calls that use the same globals must not overlap.
''' </summary>
Module NomProcess

    ''' <summary>
    ''' Evaluated on every access rather than cached, so each query uses whatever
    ''' GetMariaDBConnString returns at that moment.
    ''' </summary>
    Private ReadOnly Property ConnString As String
        Get
            Return Database.GetMariaDBConnString()
        End Get
    End Property

    Dim AimAnun As New FilesDef.AimAnu

    ''' <summary>
    ''' Module-wide reader used by ReadEmpleados and GetCantidadPorMes; most other methods declare a
    ''' local rd that hides this one.
    ''' </summary>
    Dim rd As MySqlDataReader
    Dim fecha1 As String
    Dim THorasVac As Decimal
    Dim BonoList As List(Of String)
    Dim AcumAnoVac As Decimal
    Dim AnoVacActual As Integer
    Dim TotAcumMen As Decimal
    Dim TotAcumTomado As Decimal
    Public DatosNominaCheque As DataTable

    Dim Marca As Boolean = False
    Dim vcs As Boolean = False
    Public CacheYTDCheques As Dictionary(Of String, DataRow) = Nothing

    ''' <summary>
    ''' Turns MdiMain.Timer1 off while the modal message is up, so no tick runs behind it, then
    ''' turns it back on. The timer ends up enabled even if it was off before the call.
    ''' </summary>
    Public Sub ErrHold(otravar As String)
        MdiMain.Timer1.Enabled = False
        Dim answer As MsgBoxResult
        answer = RenvoDor.Show(otravar, MsgBoxStyle.Exclamation, "Detenido despues de . . .")
        MdiMain.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the weekly taxable amount already in the shared c2 into the withholding in Amt. c2 is
    ''' reduced, in order, by a per-dependent allowance (eDepen times 48, or times 24 when eCusCompa
    ''' is -1; values outside 1 to 12 deduct nothing), a personal exemption, eConces times 9.5 and a
    ''' veteran amount. The result then goes through the bracket table chosen by AnoInUse. Example:
    ''' c2 600, eDepen 2, eCusCompa 0, single with eExenc "N", no concessions, not a veteran: 600 -
    ''' 96 = 504, which falls in the 480.8 to 798.1 bracket, so 504 * 0.14 - 45.8 = 24.76.
    ''' </summary>
    Public Sub CalSemanalCmd()
        ' A flagged eEmpMssrr returns before anything is touched, so Amt and c2 keep whatever the
        ' caller left in them.
        If eEmpMssrr = -1 Then Exit Sub
        'Compensation
        If eCusCompa = 0 Then
            'Semanal
            If eDepen = 1 Then c2 = c2 - 48
            If eDepen = 2 Then c2 = c2 - 96
            If eDepen = 3 Then c2 = c2 - 144
            If eDepen = 4 Then c2 = c2 - 192
            If eDepen = 5 Then c2 = c2 - 240
            If eDepen = 6 Then c2 = c2 - 288
            If eDepen = 7 Then c2 = c2 - 336
            If eDepen = 8 Then c2 = c2 - 384
            If eDepen = 9 Then c2 = c2 - 432
            If eDepen = 10 Then c2 = c2 - 480
            If eDepen = 11 Then c2 = c2 - 528
            If eDepen = 12 Then c2 = c2 - 576
        End If
        If eCusCompa = -1 Then
            'bisemanal
            If eDepen = 1 Then c2 = c2 - 24
            If eDepen = 2 Then c2 = c2 - 48
            If eDepen = 3 Then c2 = c2 - 72
            If eDepen = 4 Then c2 = c2 - 96
            If eDepen = 5 Then c2 = c2 - 120
            If eDepen = 6 Then c2 = c2 - 144
            If eDepen = 7 Then c2 = c2 - 168
            If eDepen = 8 Then c2 = c2 - 192
            If eDepen = 9 Then c2 = c2 - 216
            If eDepen = 10 Then c2 = c2 - 240
            If eDepen = 11 Then c2 = c2 - 264
            If eDepen = 12 Then c2 = c2 - 288
        End If
        ' Married (eEstCiv "C") deducts 135 for eExenc "C", 67 for "M" and nothing for any other
        ' code. Every other status deducts 67 unless eExenc is "N".
        If eEstCiv = "C" Then
            If eExenc = "C" Then c2 = c2 - 135
            If eExenc = "M" Then c2 = c2 - 67
        Else
            If eExenc = "N" Then
            Else
                c2 = c2 - 67
            End If
        End If
        'All statuses
        b = eConces * 9.5
        ' b still holds eConces * 9.5 after return because it is shared. These deductions can push
        ' c2 below zero, which the first bracket test maps to no tax.
        c2 = c2 - b
        If eEmpVeter = -1 Then c2 = c2 - 29
        ' Each bracket applies its rate to the whole of c2 and subtracts a constant, which keeps
        ' the tax nearly continuous across boundaries: at 480.8 the 7% formula gives 21.556 and
        ' the 14% formula gives 21.512. The <= 0 and <= 173.1 tests both give zero.
        If AnoInUse >= 2013 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 173.1 Then
                Amt = 0
            ElseIf c2 > 173.1 And c2 <= 480.8 Then
                Amt = (c2 * 0.07) - 12.1
            ElseIf c2 > 480.8 And c2 <= 798.1 Then
                Amt = (c2 * 0.14) - 45.8
            ElseIf c2 > 798.1 And c2 <= 1182.7 Then
                Amt = (c2 * 0.25) - 133.6
            ElseIf c2 > 1182.7 Then
                Amt = (c2 * 0.33) - 228.2
            End If
        End If
        ' The two year tests are separate but together cover every integer year, so exactly one
        ' table sets Amt whenever the method gets this far.
        If AnoInUse <= 2012 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 125 Then
                Amt = 0
            ElseIf c2 > 125 And c2 <= 442.3 Then
                Amt = (c2 * 0.07) - 8.8
            ElseIf c2 > 442.3 And c2 <= 794.2 Then
                Amt = (c2 * 0.14) - 39.8
            ElseIf c2 > 794.2 And c2 <= 1178.8 Then
                Amt = (c2 * 0.25) - 127.2
            ElseIf c2 > 1178.8 Then
                Amt = (c2 * 0.33) - 221.5
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Biweekly version of CalSemanalCmd, with the same deduction order and the same shared inputs
    ''' and outputs. It uses eDepen times 96 (or 48 when eCusCompa is -1), exemptions of 270 or 135,
    ''' eConces times 19, and 57.5 for veterans. Example: c2 1500, eDepen 1, eCusCompa 0, single
    ''' with eExenc "N", no concessions gives 1404. That falls in the 961.5 to 1596.2 bracket of the
    ''' later table: 1404 * 0.14 - 91.5 = 105.06.
    ''' </summary>
    Public Sub CalBiSemanalCmd()
        If eEmpMssrr = -1 Then Exit Sub
        'Compensation Bisemanal
        If eCusCompa = 0 Then
            'Bisemanal
            If eDepen = 1 Then c2 = c2 - 96
            If eDepen = 2 Then c2 = c2 - 192
            If eDepen = 3 Then c2 = c2 - 288
            If eDepen = 4 Then c2 = c2 - 384
            If eDepen = 5 Then c2 = c2 - 480
            If eDepen = 6 Then c2 = c2 - 576
            If eDepen = 7 Then c2 = c2 - 672
            If eDepen = 8 Then c2 = c2 - 768
            If eDepen = 9 Then c2 = c2 - 864
            If eDepen = 10 Then c2 = c2 - 960
            If eDepen = 11 Then c2 = c2 - 1056
            If eDepen = 12 Then c2 = c2 - 1152
        End If
        If eCusCompa = -1 Then
            'bisemanal
            If eDepen = 1 Then c2 = c2 - 48
            If eDepen = 2 Then c2 = c2 - 96
            If eDepen = 3 Then c2 = c2 - 144
            If eDepen = 4 Then c2 = c2 - 192
            If eDepen = 5 Then c2 = c2 - 240
            If eDepen = 6 Then c2 = c2 - 288
            If eDepen = 7 Then c2 = c2 - 336
            If eDepen = 8 Then c2 = c2 - 384
            If eDepen = 9 Then c2 = c2 - 432
            If eDepen = 10 Then c2 = c2 - 480
            If eDepen = 11 Then c2 = c2 - 528
            If eDepen = 12 Then c2 = c2 - 576
        End If

        ' Same exemption rule as the weekly routine at twice the amounts: married with "C" deducts
        ' 270, married with "M" deducts 135, and any other status deducts 135 unless eExenc is
        ' "N".
        If eEstCiv = "C" Then
            If eExenc = "C" Then c2 = c2 - 270
            If eExenc = "M" Then c2 = c2 - 135
        Else
            If eExenc = "N" Then
            Else
                c2 = c2 - 135
            End If
        End If
        'All statuses
        b = eConces * 19.0
        c2 = c2 - b
        If eEmpVeter = -1 Then c2 = c2 - 57.5
        ' Bracket edges and constants are about twice the weekly ones. At the 961.5 edge the 7%
        ' formula gives 43.105 and the 14% formula gives 43.11, so moving across the boundary
        ' barely changes the tax.
        If AnoInUse >= 2013 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 346.2 Then
                Amt = 0
            ElseIf c2 > 346.2 And c2 <= 961.5 Then
                Amt = (c2 * 0.07) - 24.2
            ElseIf c2 > 961.5 And c2 <= 1596.2 Then
                Amt = (c2 * 0.14) - 91.5
            ElseIf c2 > 1596.2 And c2 <= 2365.4 Then
                Amt = (c2 * 0.25) - 267.1
            ElseIf c2 > 2365.4 Then
                Amt = (c2 * 0.33) - 456.3
            End If
        End If
        If AnoInUse <= 2012 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 250 Then
                Amt = 0
            ElseIf c2 > 250 And c2 <= 884.6 Then
                Amt = (c2 * 0.07) - 17.5
            ElseIf c2 > 884.6 And c2 <= 1588.5 Then
                Amt = (c2 * 0.14) - 79.4
            ElseIf c2 > 1588.5 And c2 <= 2357.7 Then
                Amt = (c2 * 0.25) - 254.1
            ElseIf c2 > 2357.7 Then
                Amt = (c2 * 0.33) - 442.7
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Semimonthly version with the same flow: eDepen times 104 (or 52 when eCusCompa is -1),
    ''' exemptions of 292 or 146, eConces times 21, and 62.5 for veterans. Example: c2 1200, married
    ''' with eExenc "M", no dependents or concessions gives 1200 - 146 = 1054. That falls in the
    ''' 1041.7 to 1729.2 bracket: 1054 * 0.14 - 99.2 = 48.36.
    ''' </summary>
    Public Sub CalQuincenalCmd()
        If eEmpMssrr = -1 Then Exit Sub
        'Compensation
        If eCusCompa = 0 Then
            'quincenal
            If eDepen = 1 Then c2 = c2 - 104
            If eDepen = 2 Then c2 = c2 - 208
            If eDepen = 3 Then c2 = c2 - 312
            If eDepen = 4 Then c2 = c2 - 416
            If eDepen = 5 Then c2 = c2 - 520
            If eDepen = 6 Then c2 = c2 - 624
            If eDepen = 7 Then c2 = c2 - 728
            If eDepen = 8 Then c2 = c2 - 832
            If eDepen = 9 Then c2 = c2 - 936
            If eDepen = 10 Then c2 = c2 - 1040
            If eDepen = 11 Then c2 = c2 - 1144
            If eDepen = 12 Then c2 = c2 - 1248
        End If
        If eCusCompa = -1 Then
            'mensual
            If eDepen = 1 Then c2 = c2 - 52
            If eDepen = 2 Then c2 = c2 - 104
            If eDepen = 3 Then c2 = c2 - 156
            If eDepen = 4 Then c2 = c2 - 208
            If eDepen = 5 Then c2 = c2 - 260
            If eDepen = 6 Then c2 = c2 - 312
            If eDepen = 7 Then c2 = c2 - 364
            If eDepen = 8 Then c2 = c2 - 416
            If eDepen = 9 Then c2 = c2 - 468
            If eDepen = 10 Then c2 = c2 - 520
            If eDepen = 11 Then c2 = c2 - 572
            If eDepen = 12 Then c2 = c2 - 624
        End If

        If eEstCiv = "C" Then
            If eExenc = "C" Then c2 = c2 - 292
            If eExenc = "M" Then c2 = c2 - 146
        Else
            If eExenc = "N" Then
            Else
                c2 = c2 - 146
            End If
        End If

        'All statuses
        b = eConces * 21.0
        c2 = c2 - b
        If eEmpVeter = -1 Then c2 = c2 - 62.5
        ' Each bracket includes its upper bound, so a c2 of exactly 1041.7 still uses the 7%
        ' formula: 1041.7 * 0.07 - 26.3 = 46.62. The 14% formula at that point gives 46.64.
        If AnoInUse >= 2013 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 375 Then
                Amt = 0
            ElseIf c2 > 375 And c2 <= 1041.7 Then
                Amt = (c2 * 0.07) - 26.3
            ElseIf c2 > 1041.7 And c2 <= 1729.2 Then
                Amt = (c2 * 0.14) - 99.2
            ElseIf c2 > 1729.2 And c2 <= 2562.5 Then
                Amt = (c2 * 0.25) - 289.4
            ElseIf c2 > 2562.5 Then
                Amt = (c2 * 0.33) - 494.4
            End If
        End If
        If AnoInUse <= 2012 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 270.8 Then
                Amt = 0
            ElseIf c2 > 270.8 And c2 <= 958.3 Then
                Amt = (c2 * 0.07) - 19
            ElseIf c2 > 958.3 And c2 <= 1720.8 Then
                Amt = (c2 * 0.14) - 86.1
            ElseIf c2 > 1720.8 And c2 <= 2554.2 Then
                Amt = (c2 * 0.25) - 275.4
            ElseIf c2 > 2554.2 Then
                Amt = (c2 * 0.33) - 479.7
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Monthly version: eDepen times 208 (or 104 when eCusCompa is -1), exemptions of 583 or 292,
    ''' eConces times 41.5, and 125 for veterans. Example: c2 3000, eDepen 2, eCusCompa 0, not
    ''' married with any eExenc other than "N" gives 3000 - 416 - 292 = 2292. That falls in the
    ''' 2083.3 to 3458.3 bracket: 2292 * 0.14 - 198.3 = 122.58.
    ''' </summary>
    Public Sub CalMensualCMD()
        If eEmpMssrr = -1 Then Exit Sub
        'Compensation
        If eCusCompa = 0 Then
            'Mensual
            If eDepen = 1 Then c2 = c2 - 208
            If eDepen = 2 Then c2 = c2 - 416
            If eDepen = 3 Then c2 = c2 - 624
            If eDepen = 4 Then c2 = c2 - 832
            If eDepen = 5 Then c2 = c2 - 1040
            If eDepen = 6 Then c2 = c2 - 1248
            If eDepen = 7 Then c2 = c2 - 1456
            If eDepen = 8 Then c2 = c2 - 1664
            If eDepen = 9 Then c2 = c2 - 1872
            If eDepen = 10 Then c2 = c2 - 2080
            If eDepen = 11 Then c2 = c2 - 2288
            If eDepen = 12 Then c2 = c2 - 2496
        End If
        If eCusCompa = -1 Then
            'Semanal
            If eDepen = 1 Then c2 = c2 - 104
            If eDepen = 2 Then c2 = c2 - 208
            If eDepen = 3 Then c2 = c2 - 312
            If eDepen = 4 Then c2 = c2 - 416
            If eDepen = 5 Then c2 = c2 - 520
            If eDepen = 6 Then c2 = c2 - 624
            If eDepen = 7 Then c2 = c2 - 728
            If eDepen = 8 Then c2 = c2 - 832
            If eDepen = 9 Then c2 = c2 - 936
            If eDepen = 10 Then c2 = c2 - 1040
            If eDepen = 11 Then c2 = c2 - 1144
            If eDepen = 12 Then c2 = c2 - 1248
        End If
        If eEstCiv = "C" Then
            If eExenc = "C" Then c2 = c2 - 583
            If eExenc = "M" Then c2 = c2 - 292
        Else
            If eExenc = "N" Then
            Else
                c2 = c2 - 292
            End If
        End If
        'All statuses
        b = eConces * 41.5
        c2 = c2 - b
        If eEmpVeter = -1 Then c2 = c2 - 125
        If AnoInUse >= 2013 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 750 Then
                Amt = 0
            ElseIf c2 > 750 And c2 <= 2083.3 Then
                Amt = (c2 * 0.07) - 52.5
            ElseIf c2 > 2083.3 And c2 <= 3458.3 Then
                Amt = (c2 * 0.14) - 198.3
            ElseIf c2 > 3458.3 And c2 <= 5125 Then
                Amt = (c2 * 0.25) - 578.7
            ElseIf c2 > 5125 Then
                Amt = (c2 * 0.33) - 988.7
            End If
        End If
        ' The older table's zero band ends at 541.7 instead of 750. So a c2 of 700 is taxed here
        ' as 700 * 0.07 - 37.9 = 11.1, but not at all under the later table.
        If AnoInUse <= 2012 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 541.7 Then
                Amt = 0
            ElseIf c2 > 541.7 And c2 <= 1916.7 Then
                Amt = (c2 * 0.07) - 37.9
            ElseIf c2 > 1916.7 And c2 <= 3441.7 Then
                Amt = (c2 * 0.14) - 172.1
            ElseIf c2 > 3441.7 And c2 <= 5108.3 Then
                Amt = (c2 * 0.25) - 550.7
            ElseIf c2 > 5108.3 Then
                Amt = (c2 * 0.33) - 959.4
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Annual version: eDepen times 2500 (or 1250 when eCusCompa is -1), exemptions of 7000 or
    ''' 3500, eConces times 500, and 1500 for veterans. Here the year is chosen with a single
    ''' If/Else. Example: c2 30000, married with eExenc "C", one concession, no dependents gives
    ''' 30000 - 7000 - 500 = 22500. That falls in the 9000 to 25000 bracket of the later table:
    ''' 22500 * 0.07 - 630 = 945.
    ''' </summary>
    Public Sub CalAnualCmd()
        If eEmpMssrr = -1 Then Exit Sub
        'Compensation
        If eCusCompa = 0 Then
            'Anual
            If eDepen = 1 Then c2 = c2 - 2500
            If eDepen = 2 Then c2 = c2 - 5000
            If eDepen = 3 Then c2 = c2 - 7500
            If eDepen = 4 Then c2 = c2 - 10000
            If eDepen = 5 Then c2 = c2 - 12500
            If eDepen = 6 Then c2 = c2 - 15000
            If eDepen = 7 Then c2 = c2 - 17500
            If eDepen = 8 Then c2 = c2 - 20000
            If eDepen = 9 Then c2 = c2 - 22500
            If eDepen = 10 Then c2 = c2 - 25000
            If eDepen = 11 Then c2 = c2 - 27500
            If eDepen = 12 Then c2 = c2 - 30000
        End If
        If eCusCompa = -1 Then
            'Era Mensual . . . Ahora es BiSemanal
            If eDepen = 1 Then c2 = c2 - 1250
            If eDepen = 2 Then c2 = c2 - 2500
            If eDepen = 3 Then c2 = c2 - 3750
            If eDepen = 4 Then c2 = c2 - 5000
            If eDepen = 5 Then c2 = c2 - 6250
            If eDepen = 6 Then c2 = c2 - 7500
            If eDepen = 7 Then c2 = c2 - 8750
            If eDepen = 8 Then c2 = c2 - 10000
            If eDepen = 9 Then c2 = c2 - 11250
            If eDepen = 10 Then c2 = c2 - 12500
            If eDepen = 11 Then c2 = c2 - 13750
            If eDepen = 12 Then c2 = c2 - 15000
        End If
        If eEstCiv = "C" Then
            If eExenc = "C" Then c2 = c2 - 7000
            If eExenc = "M" Then c2 = c2 - 3500
        Else
            If eExenc = "N" Then
            Else
                c2 = c2 - 3500
            End If
        End If

        'All statuses
        b = eConces * 500
        c2 = c2 - b
        If eEmpVeter = -1 Then c2 = c2 - 1500
        ' Years up to 2012 use the first table. The nested AnoInUse >= 2013 test inside Else is
        ' therefore true for every year that reaches it.
        If AnoInUse <= 2012 Then
            If c2 <= 0 Then
                Amt = 0
            ElseIf c2 <= 6500 Then
                Amt = 0
            ElseIf c2 > 6500 And c2 <= 23000 Then
                Amt = (c2 * 0.07) - 455
            ElseIf c2 > 23000 And c2 <= 41300 Then
                Amt = (c2 * 0.14) - 2065
            ElseIf c2 > 41300 And c2 <= 61300 Then
                Amt = (c2 * 0.25) - 6608
            ElseIf c2 > 61300 Then
                Amt = (c2 * 0.33) - 11512
            End If
        Else
            '-------------ANUAL 2013-------------------------------------
            If AnoInUse >= 2013 Then
                If c2 <= 0 Then
                    Amt = 0
                ElseIf c2 <= 9000 Then
                    Amt = 0
                ElseIf c2 > 9000 And c2 <= 25000 Then
                    Amt = (c2 * 0.07) - 630
                ElseIf c2 > 25000 And c2 <= 41500 Then
                    Amt = (c2 * 0.14) - 2380
                ElseIf c2 > 41500 And c2 <= 61500 Then
                    Amt = (c2 * 0.25) - 6945
                ElseIf c2 > 61500 Then
                    Amt = (c2 * 0.33) - 11865
                End If
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the dialog chosen by MsgId and then reads the shared answer it leaves. An answer of 0
    ''' ends here; any other value opens the product page through the shell's default handler.
    ''' </summary>
    Public Sub DemoMensaje()
        MsgId = "DemoNoInactivar"
        ErrMsgDialog.ShowDialog()
        If answer = 0 Then Exit Sub
        Process.Start("http://www.nominas.example/productos")
    End Sub

    ''' <summary>
    ''' ReadEmpleados appends to these lists without clearing them, so this must run first whenever
    ''' a company is loaded, as OpenCompany does.
    ''' </summary>
    Public Sub ClearLists()
        DepList.Clear()
        ProyList.Clear()
        CatList.Clear()
        WorkList.Clear()
        ConActiveList.Clear()
        ConInactiveList.Clear()
        TotEmpActive = 0
        TotEmpInactive = 0
    End Sub

    ''' <summary>
    ''' Zeroes the shared scratch values so a calculation that adds into them starts from nothing.
    ''' </summary>
    Public Sub CleanValcals()
        valcal = 0
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        valCal4 = 0
        valCal5 = 0
        valCal6 = 0
        valCal7 = 0
        valCal8 = 0
        valCal9 = 0
        valCal10 = 0
        valcal11 = 0
        valcal12 = 0
        valcal13 = 0
        valcal14 = 0
    End Sub

    ''' <summary>
    ''' For employee CodigoEnUso between Fech1 and Fech2, totals the hours into valcal, all pay into
    ''' valCal1 and the TotPagosB group alone into valCal9. It then loads the employee's name and
    ''' placement into Nbre. Salary pay is turned into equivalent hours by dividing by the
    ''' employee's TipoHora1 rate and added to valcal. A failure, or a period with no data, sets
    ''' answer to &amp;HFF and returns early.
    ''' </summary>
    Public Sub CalHorasParaBono()
        Dim tt, Tipo1 As Decimal
        tt = 0 : Tipo1 = 0
        valcal = 0
        valCal1 = 0
        valCal9 = 0
        Amt = 0
        Try
            ' In the SUM expressions without COALESCE, a row where any listed column is NULL adds
            ' nothing to that sum. TotSueldos wraps each salary column in COALESCE, so NULLs count
            ' as zero there.
            sql = "SELECT SUM(HrsSencillas0 + HrsDobles0 + HrsTMedio0) as TotHorasA, " _
               & "SUM(HrsSencillas1 + HrsDobles1 + HrsTMedio1) as TotHorasB, " _
               & "SUM(HrsVac + HrsEnf) as TotHorasC, " _
               & "SUM(TotalSencillo0 + TotalMedio0 + TotalDoble0 + TotalSencillo1 + " _
               & "TotalMedio1 + TotalDoble1) as TotPagosA, " _
               & "SUM(SueldosSem + SueldoBSem + SueldoQui + SueldoMen + " _
               & "Comisiones + Concesiones + Propinas + PropinasNS + Vacaciones + " _
               & "Enfermedad + Maternidad) as TotPagosB, " _
               & "SUM(COALESCE(SueldosSem,0) + COALESCE(SueldoBSem,0) + " _
               & "COALESCE(SueldoQui,0) + COALESCE(SueldoMen,0)) as TotSueldos " _
               & "FROM Nominas WHERE CodigoNM=@Codigo" _
               & " And FechaNm>=@Fech1 And FechaNm<=@Fech2"

            Dim con As New MySqlConnector.MySqlConnection(ConnString)
            Dim cmd As MySqlCommand = con.CreateCommand()

            con.Open()
            cmd.CommandText = sql
            ' Appending "" turns a Nothing value into an empty string, so the parameter is never
            ' bound to Nothing.
            cmd.Parameters.AddWithValue("@Codigo", CodigoEnUso & "")
            cmd.Parameters.AddWithValue("@Fech1", Fech1 & "")
            cmd.Parameters.AddWithValue("@Fech2", Fech2 & "")
            Dim rd As MySqlDataReader = cmd.ExecuteReader()

            ' An aggregate query without GROUP BY returns one row even when nothing matches. Its
            ' sums are then NULL, and the IsDBNull checks skip them.
            rd.Read()
            If Not IsDBNull(rd("TotHorasA")) Then valcal = Val(rd("TotHorasA"))
            If Not IsDBNull(rd("TotHorasB")) Then valcal = valcal + Val(rd("TotHorasB"))
            ' The HrsVac and HrsEnf hours (TotHorasC) are counted only while AnoInUse is 2024 or
            ' earlier.
            If AnoInUse <= 2024 Then
                If Not IsDBNull(rd("TotHorasC")) Then valcal = valcal + Val(rd("TotHorasC"))
            End If
            If Not IsDBNull(rd("TotPagosA")) Then valCal1 = Val(rd("TotPagosA"))

            If Not IsDBNull(rd("TotPagosB")) Then
                valCal1 = valCal1 + Val(rd("TotPagosB"))
                valCal9 = Val(rd("TotPagosB"))     'Esto es para el libro
            End If

            If Not IsDBNull(rd("TotSueldos")) Then tt = rd("TotSueldos")
            rd.Close()
            con.Close()

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &HFF
            Exit Sub
        End Try
        ' When all three totals are zero the period has no usable payroll, so the method returns
        ' here without looking up the employee.
        If (valcal + valCal1 + valCal9) = 0 Then
            answer = &HFF
            Exit Sub
        End If

        ReDim Nbre(8)
        Try
            sql = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
            Using con As New MySqlConnector.MySqlConnection(ConnString)
            Dim cmd As MySqlCommand = con.CreateCommand()

            con.Open()
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@Codigo", CodigoEnUso & "")
            Dim rd As MySqlDataReader = cmd.ExecuteReader()
            rd.Read()
            ' If the code is not in Empleados, Read returns False and this field access throws.
            ' The Catch turns that into answer &HFF with Nbre left unfilled.
            Nbre(0) = rd("Nombre")
            Nbre(1) = rd("Inicial")
            Nbre(2) = rd("ApellidoPat")
            Nbre(3) = rd("ApellidoMat")
            Nbre(4) = rd("Puesto")
            Nbre(5) = rd("FechaIng")
            Nbre(6) = rd("Departamento")
            Nbre(7) = rd("Proyecto")
            Nbre(8) = rd("Categoria")
            If Not IsDBNull(rd("TipoHora1")) Then Tipo1 = rd("TipoHora1")
            rd.Close()
            con.Close()

            ' Salary is converted to hours only when both values are positive. For example, 800 of
            ' salaries at a TipoHora1 of 10 adds 80 hours to valcal.
            If tt > 0 AndAlso Tipo1 > 0 Then valcal = valcal + Math.Round(tt / Tipo1, 2)
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &HFF
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns "oK" when the file name ends in one of six accepted extensions and "NoOk" otherwise,
    ''' including names with no extension. The comparison ignores case because both sides go through
    ''' UCase. The result is typed Object, so callers compare the returned string.
    ''' </summary>
    Public Function VerifyExtForNominas(fi As String)
        Dim vst As Object = "oK"
        'Datos
        If UCase(Path.GetExtension(fi)) = ".NMD" Then
            vst = vst
        ElseIf UCase(Path.GetExtension(fi)) = ".NMW" Then
            vst = vst
        ElseIf UCase(Path.GetExtension(fi)) = ".N11" Then
            vst = vst
        ElseIf UCase(Path.GetExtension(fi)) = ".N12" Then
            vst = vst
        ElseIf UCase(Path.GetExtension(fi)) = ".N13" Then
            vst = vst
        ElseIf UCase(Path.GetExtension(fi)) = ".N14" Then
            vst = vst
        Else
            vst = "NoOk"
            vst = vst
        End If
        Return vst
    End Function

    ''' <summary>
    ''' Plain holder for values gathered when a payroll is removed; it has no behavior of its own.
    ''' </summary>
    Private Class NominaBorrarInfo
        Public TranAct As Integer
        Public Departam As String
        Public Proyecto As String
        Public Categori As String
        Public TMat As Integer
        Public TotTmp() As String
        Public Entidad As String
    End Class

    ''' <summary>
    ''' Removes every payroll row dated FechaEnUso in one transaction. Loan installments recorded on
    ''' those rows are added back to the employees' balances, linked CalculatorData rows are
    ''' deleted, and then the payroll rows themselves are deleted. Either all of these changes are
    ''' committed or none are; each deleted row is then taken out of its month's Totales row. answer
    ''' is 0 on success and &amp;H61 after a failure.
    ''' </summary>
    Public Sub ProcessBorrarNomina()
        Dim filas As New DataTable()
        Try
            Using con As New MySqlConnection(GetMariaDBConnString())
                con.Open()
                Using tx As MySqlTransaction = con.BeginTransaction()
                    Using cmd As New MySqlCommand("SELECT * FROM Nominas WHERE FechaNM=@Fecha", con, tx)
                        cmd.Parameters.AddWithValue("@Fecha", FechaEnUso)
                        filas.Load(cmd.ExecuteReader())
                    End Using

                    ' The rows are copied out first because a connection can have only one open
                    ' data reader, and the updates below run on the same connection and
                    ' transaction.
                    Dim prestamosARestaurar As New List(Of Tuple(Of String, Decimal, Decimal, String, String, String))()

                    sql = "SELECT CodigoNM,Prestamo1,Prestamo2,IDt,Prestamo1Id,Prestamo2Id " &
                      "FROM Nominas WHERE FechaNM=@Fecha"
                    Using cmd As New MySqlCommand(sql, con, tx)
                        cmd.Parameters.AddWithValue("@Fecha", FechaEnUso)
                        Using rd = cmd.ExecuteReader()
                            While rd.Read()
                                Dim codigoEmp As String = rd("CodigoNM").ToString()
                                Dim p1 As Decimal = Val(rd("Prestamo1").ToString())
                                Dim p2 As Decimal = Val(rd("Prestamo2").ToString())
                                Dim idNominas As String = rd("IDt").ToString()
                                Dim idP1 As String = rd("Prestamo1Id").ToString()
                                Dim idP2 As String = rd("Prestamo2Id").ToString()
                                prestamosARestaurar.Add(Tuple.Create(codigoEmp, p1, p2, idNominas, idP1, idP2))
                            End While
                        End Using
                    End Using

                    For Each fila In prestamosARestaurar
                        Using cmdE As MySqlCommand = con.CreateCommand()
                            cmdE.Transaction = tx
                            ' A balance is restored only when the employee still has the same
                            ' non-empty loan id that the payroll recorded; otherwise the CASE adds
                            ' 0. Example: the payroll took 50 from loan L7 and the employee's
                            ' Prestamo1Id is still L7 with a balance of 200, so the balance
                            ' becomes 250. If the employee now has a different loan, the balance
                            ' is left alone. COALESCE stops a NULL balance from making the sum
                            ' NULL.
                            cmdE.CommandText = "UPDATE Empleados " &
                               "SET Prestamo1Balance=COALESCE(Prestamo1Balance,0)+CASE WHEN Prestamo1Id=@Id1 AND @Id1<>'' THEN @P1 ELSE 0 END," &
                               "Prestamo2Balance=COALESCE(Prestamo2Balance,0)+CASE WHEN Prestamo2Id=@Id2 AND @Id2<>'' THEN @P2 ELSE 0 END " &
                               "WHERE Codigo=@Codigo"
                            cmdE.Parameters.AddWithValue("@P1", fila.Item2)
                            cmdE.Parameters.AddWithValue("@P2", fila.Item3)
                            cmdE.Parameters.AddWithValue("@Id1", fila.Item5)
                            cmdE.Parameters.AddWithValue("@Id2", fila.Item6)
                            cmdE.Parameters.AddWithValue("@Codigo", fila.Item1)
                            cmdE.ExecuteNonQuery()
                        End Using


                        ' Rows with an empty IDt have no calculator data to remove.
                        If fila.Item4 <> "" Then
                            Using cmdDel As New MySqlCommand("DELETE FROM CalculatorData WHERE IDt=@IDt", con, tx)
                                cmdDel.Parameters.AddWithValue("@IDt", fila.Item4)
                                cmdDel.ExecuteNonQuery()
                            End Using
                        End If
                    Next


                    Using cmd As New MySqlCommand("DELETE FROM Nominas WHERE FechaNM=@Fecha", con, tx)
                        cmd.Parameters.AddWithValue("@Fecha", FechaEnUso)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' If anything above throws, this line is skipped, and disposing the
                    ' uncommitted transaction rolls back every change.
                    tx.Commit()
                End Using
            End Using
            ' Each deleted line is taken out of its month's Totales row.
            For Each r As DataRow In filas.Rows
                Nominas.RestarDeTotales(r)
            Next
            answer = 0
        Catch ex As Exception
            answer = &H61
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Checks whether a monthly Totales row exists for the rv and Fb the caller has set. If it
    ''' does, RestarPagoNow subtracts the current payroll's TotTmp figures from it; with no row
    ''' there is nothing to reverse. The shared counter i holds the row count.
    ''' </summary>
    Public Sub RestarPagoATotales()
        Dim MyConnection As MySqlConnection
        Dim MyCommand As MySqlCommand
        Dim rd As MySqlDataReader
        MyConnection = New MySqlConnector.MySqlConnection(ConnString)
        MyCommand = MyConnection.CreateCommand()
        MyCommand.CommandText = "SELECT * FROM Totales WHERE Tipo=@Tipo AND AnoMes=@AnoMes"
        MyCommand.Parameters.AddWithValue("@Tipo", rv & "")
        MyCommand.Parameters.AddWithValue("@AnoMes", Fb & "")

        MyConnection.Open()
        rd = MyCommand.ExecuteReader
        Try
            i = 0
            While rd.Read
                i = i + 1
            End While
        Catch ex As Exception
            rd.Close()
            MyConnection.Close()
            answer = &H61
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        rd.Close()
        MyConnection.Close()
        If i > 0 Then RestarPagoNow()
    End Sub


    ''' <summary>
    ''' Reverses one payroll's share of a monthly total. It reloads the row into TotBal with
    ''' GetTotalesEnTabla, subtracts the matching TotTmp entries and writes all forty figures back.
    ''' Fb and rv pick the row, and TotTmp and TMat must still describe the payroll being removed.
    ''' </summary>
    Public Sub RestarPagoNow()
        Dim prevAnswer = answer
        answer = 0
        GetTotalesEnTabla()
        If answer = &H61 Then Exit Sub
        answer = prevAnswer

        'Totales en contra
        TotBal(0) = Val(TotBal(0)) - Val(TotTmp(0))
        TotBal(1) = Val(TotBal(1)) - Val(TotTmp(1))
        TotBal(2) = Val(TotBal(2)) - Val(TotTmp(2))
        TotBal(3) = Val(TotBal(3)) - Val(TotTmp(3))
        TotBal(4) = Val(TotBal(4)) - Val(TotTmp(4))
        TotBal(5) = Val(TotBal(5)) - Val(TotTmp(5))
        TotBal(6) = Val(TotBal(6)) - Val(TotTmp(6))
        TotBal(7) = Val(TotBal(7)) - Val(TotTmp(7))
        valcal = 0 : valCal1 = 0
        ' TMat chooses which column of each pair is reduced; the other gets 0. With TMat 0 and
        ' TotTmp(8) at 30, TotBal(8) drops by 30 and TotBal(9) is unchanged.
        If TMat = 0 Then valcal = Val(TotTmp(8))
        If TMat = 1 Then valCal1 = Val(TotTmp(10))
        TotBal(8) = Val(TotBal(8)) - valcal
        TotBal(9) = Val(TotBal(9)) - valCal1
        valcal = 0 : valCal1 = 0
        If TMat = 0 Then valcal = Val(TotTmp(9))
        If TMat = 1 Then valCal1 = Val(TotTmp(11))
        TotBal(10) = Val(TotBal(10)) - valcal
        TotBal(11) = Val(TotBal(11)) - valCal1
        TotBal(12) = Val(TotBal(12)) - Val(TotTmp(12))
        TotBal(13) = Val(TotBal(13)) - Val(TotTmp(13))
        TotBal(14) = Val(TotBal(14)) - Val(TotTmp(14))
        TotBal(15) = Val(TotBal(15)) - Val(TotTmp(15))
        TotBal(16) = Val(TotBal(16)) - Val(TotTmp(16))
        TotBal(17) = Val(TotBal(17)) - Val(TotTmp(17))
        TotBal(18) = Val(TotBal(18)) - Val(TotTmp(18))
        TotBal(19) = Val(TotBal(19)) - Val(TotTmp(19))

        TotBal(20) = Val(TotBal(20)) - Val(TotTmp(20))
        TotBal(21) = Val(TotBal(21)) - Val(TotTmp(21))
        TotBal(22) = Val(TotBal(22)) - Val(TotTmp(22))
        TotBal(23) = Val(TotBal(23)) - Val(TotTmp(23))
        TotBal(24) = Val(TotBal(24)) - Val(TotTmp(24))
        TotBal(25) = Val(TotBal(25)) - Val(TotTmp(25))
        TotBal(26) = Val(TotBal(26)) - Val(TotTmp(26))
        TotBal(27) = Val(TotBal(27)) - Val(TotTmp(27))
        TotBal(28) = Val(TotBal(28)) - Val(TotTmp(28))
        TotBal(29) = Val(TotBal(29)) - Val(TotTmp(29))
        TotBal(30) = Val(TotBal(30)) - Val(TotTmp(30))
        TotBal(31) = Val(TotBal(31)) - Val(TotTmp(31))
        TotBal(32) = Val(TotBal(32)) - Val(TotTmp(32))
        TotBal(33) = Val(TotBal(33)) - Val(TotTmp(33))
        TotBal(34) = Val(TotBal(34)) - Val(TotTmp(34))
        'Members
        TotBal(35) = Val(TotBal(35)) - Val(TotTmp(35))
        TotBal(36) = Val(TotBal(36)) - Val(TotTmp(36))
        TotBal(37) = Val(TotBal(37)) - Val(TotTmp(37))
        TotBal(38) = Val(TotBal(38)) - Val(TotTmp(38))
        TotBal(39) = Val(TotBal(39)) - Val(TotTmp(39))
        Try
            ' Each TotBal entry is written as quoted text. The WHERE clause targets the same
            ' AnoMes and Tipo row that GetTotalesEnTabla read.
            sql = "UPDATE Totales SET TotPagos='" & TotBal(0) & "', " _
                & "TotMedSS='" & TotBal(1) & "', " _
                & "TotMedSA='" & TotBal(2) & "', " _
                & "TotSujMR2='" & TotBal(35) & "', " _
                & "TotSujMA2='" & TotBal(36) & "', " _
                & "TotSujSS='" & TotBal(3) & "', " _
                & "TotSujSA='" & TotBal(4) & "', " _
                & "TotSujDS='" & TotBal(5) & "', " _
                & "TotSujIc='" & TotBal(6) & "', " _
                & "TotPropi='" & TotBal(7) & "', " _
                & "TotProNS='" & TotBal(37) & "', " _
                & "TSegSocR='" & TotBal(8) & "', " _
                & "TSegSocA='" & TotBal(9) & "', " _
                & "TMedicRR='" & TotBal(10) & "', " _
                & "TMedicRA='" & TotBal(11) & "', " _
                & "TIncTaxT='" & TotBal(12) & "', " _
                & "TIncapRT='" & TotBal(13) & "', " _
                & "TSChofRT='" & TotBal(14) & "', " _
                & "TAdic1T='" & TotBal(15) & "', " _
                & "TAdic2T='" & TotBal(16) & "', " _
                & "TAdic3T='" & TotBal(17) & "', " _
                & "TAdic4T='" & TotBal(18) & "', " _
                & "TAdic5T='" & TotBal(19) & "', " _
                & "TDedFij1T='" & TotBal(20) & "', " _
                & "TDedFij2T='" & TotBal(21) & "', " _
                & "TDedFij3T='" & TotBal(22) & "', " _
                & "TFonReT='" & TotBal(23) & "', " _
                & "TDPlaC1T='" & TotBal(24) & "', " _
                & "TDPlaC2T='" & TotBal(25) & "', " _
                & "TDPlaNoT='" & TotBal(26) & "', " _
                & "TAhoDup='" & TotBal(27) & "', " _
                & "TCubSal='" & TotBal(28) & "', " _
                & "TDonati='" & TotBal(29) & "', " _
                & "TNetoNomT='" & TotBal(30) & "', " _
                & "TPagNtr1T='" & TotBal(31) & "', " _
                & "TPagNtr2T='" & TotBal(32) & "', " _
                & "GastosRem='" & TotBal(33) & "', " _
                & "TNetoTot='" & TotBal(34) & "', " _
                & "TMedReR='" & TotBal(38) & "', " _
                & "TMedReA='" & TotBal(39) & "' " _
                 & "WHERE AnoMes='" & Fb & "' AND Tipo='" & rv & "'"
            ExecuteSQLCmd(sql)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &H61
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Totales row for rv and Fb into TotBal(0) to TotBal(39), in the fixed slot order
    ''' that RestarPagoNow, SetSumaTotales and the SQL writers depend on. ReDim empties the array
    ''' first, so no figures from an earlier month remain. A missing row makes the first field
    ''' access throw, which is caught as answer &amp;H61.
    ''' </summary>
    Public Sub GetTotalesEnTabla()
        ReDim TotBal(39)
        Try
            Dim MyConnection As MySqlConnection
            Dim MyCommand As MySqlCommand
            Dim rd As MySqlDataReader
            MyConnection = New MySqlConnector.MySqlConnection(ConnString)
            MyCommand = MyConnection.CreateCommand()
            MyCommand.CommandText = "SELECT * FROM Totales WHERE Tipo=@Tipo AND AnoMes=@AnoMes"
            MyCommand.Parameters.AddWithValue("@Tipo", rv & "")
            MyCommand.Parameters.AddWithValue("@AnoMes", Fb & "")
            Using MyConnection
            MyConnection.Open()
            rd = MyCommand.ExecuteReader
            rd.Read()
            TotBal(0) = Val(rd("TotPagos"))
            TotBal(1) = Val(rd("TotMedSS"))
            TotBal(2) = Val(rd("TotMedSA"))
            TotBal(3) = Val(rd("TotSujSS"))
            TotBal(4) = Val(rd("TotSujSA"))
            TotBal(5) = Val(rd("TotSujDS"))
            TotBal(6) = Val(rd("TotSujIc"))
            TotBal(7) = Val(rd("TotPropi"))
            TotBal(8) = Val(rd("TSegSocR"))
            TotBal(9) = Val(rd("TSegSocA"))
            TotBal(10) = Val(rd("TMedicRR"))
            TotBal(11) = Val(rd("TMedicRA"))
            TotBal(12) = Val(rd("TIncTaxT"))
            TotBal(13) = Val(rd("TIncapRT"))
            TotBal(14) = Val(rd("TSChofRT"))
            TotBal(15) = Val(rd("TAdic1T"))
            TotBal(16) = Val(rd("TAdic2T"))
            TotBal(17) = Val(rd("TAdic3T"))
            TotBal(18) = Val(rd("TAdic4T"))
            TotBal(19) = Val(rd("TAdic5T"))
            TotBal(20) = Val(rd("TDedFij1T"))
            TotBal(21) = Val(rd("TDedFij2T"))
            TotBal(22) = Val(rd("TDedFij3T"))
            TotBal(23) = Val(rd("TFonReT"))
            TotBal(24) = Val(rd("TDPlaC1T"))
            TotBal(25) = Val(rd("TDPlaC2T"))
            TotBal(26) = Val(rd("TDPlaNoT"))
            TotBal(27) = Val(rd("TAhoDup"))
            TotBal(28) = Val(rd("TCubSal"))
            TotBal(29) = Val(rd("TDonati"))
            TotBal(30) = Val(rd("TNetoNomT"))
            TotBal(31) = Val(rd("TPagNtr1T"))
            TotBal(32) = Val(rd("TPagNtr2T"))
            TotBal(33) = Val(rd("GastosRem"))
            TotBal(34) = Val(rd("TNetoTot"))
            'Members
            If Not IsDBNull(rd("TotSujMR2")) Then TotBal(35) = Val(rd("TotSujMR2"))
            If Not IsDBNull(rd("TotSujMA2")) Then TotBal(36) = Val(rd("TotSujMA2"))
            If Not IsDBNull(rd("TotProNS")) Then TotBal(37) = Val(rd("TotProNS"))
            If Not IsDBNull(rd("TMedReR")) Then TotBal(38) = Val(rd("TMedReR"))
            If Not IsDBNull(rd("TMedReA")) Then TotBal(39) = Val(rd("TMedReA"))
            rd.Close()
            MyConnection.Close()
            End Using
        Catch ex As Exception
            answer = &H61
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Moves every payroll row from FechaEnUso to the date in the shared f with a single UPDATE, so
    ''' no transaction is needed. f must hold the new date before the call, because other routines
    ''' use f for other values.
    ''' </summary>
    Public Sub ProcessCambiarFechaNomina()
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using cmd As New MySqlCommand(
                "UPDATE Nominas SET FechaNM=@NuevaFecha WHERE FechaNM=@FechaAnterior", con)

                    cmd.Parameters.AddWithValue("@NuevaFecha", f)
                    cmd.Parameters.AddWithValue("@FechaAnterior", FechaEnUso)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &H61
        End Try
    End Sub

    ''' <summary>
    ''' Adds the current payroll (TotTmp) to its monthly Totales row. The month key Fb comes from
    ''' FechaEnUso, then a row count decides between inserting a new row (SaveNew) and adding onto
    ''' the existing one (SaveOld). rv must already hold the totals type.
    ''' </summary>
    Friend Sub SavePagoATotales()
        Dim MyConnection As MySqlConnection
        Dim MyCommand As MySqlCommand
        Dim rd As MySqlDataReader
        ' The first six characters of FechaEnUso form the year-and-month key. If FechaEnUso is
        ' shorter than six characters, Substring throws here, outside the Try.
        Fb = FechaEnUso.Substring(0, 6)
        MyConnection = New MySqlConnector.MySqlConnection(ConnString)
        Try
            MyCommand = MyConnection.CreateCommand()
            MyCommand.CommandText = "SELECT COUNT(*) AS Cnt FROM Totales Where Tipo=@Tipo AND AnoMes=@AnoMes"
            MyCommand.Parameters.AddWithValue("@Tipo", rv & "")
            MyCommand.Parameters.AddWithValue("@AnoMes", Fb & "")
            MyConnection.Open()
            rd = MyCommand.ExecuteReader
            rd.Read()
            i = rd("cnt")
            rd.Close()
            MyConnection.Close()
        Catch ex As Exception
            answer = &H61
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        If i = 0 Then
            SaveNew()
        Else
            SaveOld()
        End If
    End Sub

    ''' <summary>
    ''' Builds a month's first total straight from TotBal's source, TotTmp, which is laid out
    ''' differently. TotTmp(8) and TotTmp(9) go to one side of the slot pairs 8/9 and 10/11,
    ''' depending on TMat. TotTmp(10) to TotTmp(24) move up two slots. TotTmp(25), TotTmp(28) and TotTmp(29) to
    ''' TotTmp(34) fill slots 27 to 34 as listed. SetSumaTotales uses the same layout.
    ''' </summary>
    Private Sub SaveNew()
        ReDim TotBal(39)
        TotBal(0) = TotTmp(0)
        TotBal(1) = TotTmp(1)
        TotBal(2) = TotTmp(2)
        TotBal(3) = TotTmp(3)
        TotBal(4) = TotTmp(4)
        TotBal(5) = TotTmp(5)
        TotBal(6) = TotTmp(6)
        TotBal(7) = TotTmp(7)
        TotBal(8) = String.Empty
        TotBal(9) = String.Empty
        ' With TMat 0 the amounts go into slots 8 and 10; with TMat 1 into 9 and 11. The unused
        ' pair stays empty.
        If TMat = 0 Then TotBal(8) = TotTmp(8)
        If TMat = 1 Then TotBal(9) = TotTmp(8)
        TotBal(10) = String.Empty
        TotBal(11) = String.Empty
        If TMat = 0 Then TotBal(10) = TotTmp(9)
        If TMat = 1 Then TotBal(11) = TotTmp(9)
        TotBal(12) = TotTmp(10)
        TotBal(13) = TotTmp(11)
        TotBal(14) = TotTmp(12)
        TotBal(15) = TotTmp(13)
        TotBal(16) = TotTmp(14)
        TotBal(17) = TotTmp(15)
        TotBal(18) = TotTmp(16)
        TotBal(19) = TotTmp(17)
        TotBal(20) = TotTmp(18)
        TotBal(21) = TotTmp(19)
        TotBal(22) = TotTmp(20)
        TotBal(23) = TotTmp(21)
        TotBal(24) = TotTmp(22)
        TotBal(25) = TotTmp(23)
        TotBal(26) = TotTmp(24)
        TotBal(27) = TotTmp(32)
        TotBal(28) = TotTmp(33)
        TotBal(29) = TotTmp(34)
        TotBal(30) = TotTmp(25)
        TotBal(31) = TotTmp(29)
        TotBal(32) = TotTmp(30)
        TotBal(33) = TotTmp(31)
        TotBal(34) = TotTmp(28)
        TotBal(35) = TotTmp(35)
        TotBal(36) = TotTmp(36)
        TotBal(37) = TotTmp(37)
        'I can save right here
        Dim MyConnection As MySqlConnection
        Dim MyCommand As MySqlCommand
        MyConnection = New MySqlConnector.MySqlConnection(ConnString)
        MyConnection.Open()
        MyCommand = MyConnection.CreateCommand()
        Try
            sql = "INSERT INTO Totales " _
                & "(AnoMes, Tipo, TotPagos, TotMedSS, " _
                & "TotMedSA, TotSujMR2, TotSujMA2, TotSujSS, TotSujSA, TotSujDS, TotSujIc, " _
                & "TotPropi, TotProNS, TSegSocR, TSegSocA, TMedicRR, TMedicRA, TIncTaxT, " _
                & "TIncapRT, TSChofRT, TAdic1T, TAdic2T, TAdic3T, TAdic4T, " _
                & "TAdic5T, TDedFij1T, TDedFij2T, TDedFij3T, TFonReT, TDPlaC1T, " _
                & "TDPlaC2T, TDPlaNoT, TAhoDup, TCubSal, TDonati, TNetoNomT, TPagNtr1T, " _
                & "TPagNtr2T, GastosRem, TNetoTot) " _
                & "VALUES (@AnoMes, @Tipo, " _
                & "@T0, @T1, @T2, " _
                & "@T35, @T36, " _
                & "@T3, @T4, " _
                & "@T5, @T6, @T7, " _
                & "@T37, @T8, @T9, " _
                & "@T10, @T11, @T12, " _
                & "@T13, @T14, @T15, " _
                & "@T16, @T17, " _
                & "@T18, @T19, @T20, " _
                & "@T21, @T22, @T23, " _
                & "@T24, @T25, @T26, " _
                & "@T27, @T28, @T29, " _
                & "@T30, @T31, @T32, " _
                & "@T33, @T34)"
            MyCommand.CommandText = sql
            MyCommand.Parameters.AddWithValue("@AnoMes", Fb & "")
            MyCommand.Parameters.AddWithValue("@Tipo", rv & "")
            ' Parameters @T0 to @T37 are bound from the matching slots. Slots 38 and 39 are not
            ' part of this INSERT.
            For n As Integer = 0 To 37
                MyCommand.Parameters.AddWithValue("@T" & n, TotBal(n) & "")
            Next
            MyCommand.ExecuteNonQuery()
            MyConnection.Close()
        Catch ex As Exception
            MyConnection.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &H61
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Adds the current payroll onto an existing monthly row. GetTotalesEnTabla must run before
    ''' SetSumaTotales because the sum is done in place on TotBal. The result is written back with
    ''' the same slot-to-column mapping as SaveNew.
    ''' </summary>
    Private Sub SaveOld()
        Dim prevAnswer = answer
        answer = 0
        GetTotalesEnTabla()
        If answer = &H61 Then Exit Sub
        answer = prevAnswer
        SetSumaTotales()
        Dim MyConnection As MySqlConnection
        Dim MyCommand As MySqlCommand
        MyConnection = New MySqlConnector.MySqlConnection(ConnString)
        MyCommand = MyConnection.CreateCommand()
        MyConnection.Open()
        'Actualizar
        Try
            sql = "UPDATE Totales SET TotPagos=@T0, " _
                & "TotMedSS=@T1, " _
                & "TotMedSA=@T2, " _
                & "TotSujMR2=@T35, " _
                & "TotSujMA2=@T36, " _
                & "TotSujSS=@T3, " _
                & "TotSujSA=@T4, " _
                & "TotSujDS=@T5, " _
                & "TotSujIc=@T6, " _
                & "TotPropi=@T7, " _
                & "TotProNS=@T37, " _
                & "TSegSocR=@T8, " _
                & "TSegSocA=@T9, " _
                & "TMedicRR=@T10, " _
                & "TMedicRA=@T11, " _
                & "TIncTaxT=@T12, " _
                & "TIncapRT=@T13, " _
                & "TSChofRT=@T14, " _
                & "TAdic1T=@T15, " _
                & "TAdic2T=@T16, " _
                & "TAdic3T=@T17, " _
                & "TAdic4T=@T18, " _
                & "TAdic5T=@T19, " _
                & "TDedFij1T=@T20, " _
                & "TDedFij2T=@T21, " _
                & "TDedFij3T=@T22, " _
                & "TFonReT=@T23, " _
                & "TDPlaC1T=@T24, " _
                & "TDPlaC2T=@T25, " _
                & "TDPlaNoT=@T26, " _
                & "TAhoDup=@T27, " _
                & "TCubSal=@T28, " _
                & "TDonati=@T29, " _
                & "TNetoNomT=@T30, " _
                & "TPagNtr1T=@T31, " _
                & "TPagNtr2T=@T32, " _
                & "GastosRem=@T33, " _
                & "TNetoTot=@T34 " _
                 & "WHERE AnoMes=@AnoMes AND Tipo=@Tipo"
            MyCommand.CommandText = sql
            ' Parameters are matched by name, so binding the slot values before @AnoMes and @Tipo
            ' is fine.
            For n As Integer = 0 To 37
                MyCommand.Parameters.AddWithValue("@T" & n, TotBal(n) & "")
            Next
            MyCommand.Parameters.AddWithValue("@AnoMes", Fb & "")
            MyCommand.Parameters.AddWithValue("@Tipo", rv & "")
            MyCommand.ExecuteNonQuery()
            MyConnection.Close()
        Catch ex As Exception
            MyConnection.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &H61
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Adds TotTmp into TotBal in place, using the remapped layout described in SaveNew; TotBal
    ''' must already hold the month's stored totals. Example: a stored TIncTaxT of 1000 in
    ''' TotBal(12) plus a payroll's TotTmp(10) of 150 gives 1150. Val turns empty slots into 0, so
    ''' missing entries add nothing.
    ''' </summary>
    Public Sub SetSumaTotales()
        'Totales en contra
        TotBal(0) = Val(TotBal(0)) + Val(TotTmp(0))
        TotBal(1) = Val(TotBal(1)) + Val(TotTmp(1))
        TotBal(2) = Val(TotBal(2)) + Val(TotTmp(2))
        TotBal(3) = Val(TotBal(3)) + Val(TotTmp(3))
        TotBal(4) = Val(TotBal(4)) + Val(TotTmp(4))
        TotBal(5) = Val(TotBal(5)) + Val(TotTmp(5))
        TotBal(6) = Val(TotBal(6)) + Val(TotTmp(6))
        TotBal(7) = Val(TotBal(7)) + Val(TotTmp(7))
        valcal = 0 : valCal1 = 0
        If TMat = 0 Then valcal = Val(TotTmp(8))
        If TMat = 1 Then valCal1 = Val(TotTmp(8))
        TotBal(8) = Val(TotBal(8)) + valcal
        TotBal(9) = Val(TotBal(9)) + valCal1
        valcal = 0 : valCal1 = 0
        If TMat = 0 Then valcal = Val(TotTmp(9))
        If TMat = 1 Then valCal1 = Val(TotTmp(9))
        TotBal(10) = Val(TotBal(10)) + valcal
        TotBal(11) = Val(TotBal(11)) + valCal1
        TotBal(12) = Val(TotBal(12)) + Val(TotTmp(10))
        TotBal(13) = Val(TotBal(13)) + Val(TotTmp(11))
        TotBal(14) = Val(TotBal(14)) + Val(TotTmp(12))
        TotBal(15) = Val(TotBal(15)) + Val(TotTmp(13))
        TotBal(16) = Val(TotBal(16)) + Val(TotTmp(14))
        TotBal(17) = Val(TotBal(17)) + Val(TotTmp(15))
        TotBal(18) = Val(TotBal(18)) + Val(TotTmp(16))
        TotBal(19) = Val(TotBal(19)) + Val(TotTmp(17))
        TotBal(20) = Val(TotBal(20)) + Val(TotTmp(18))
        TotBal(21) = Val(TotBal(21)) + Val(TotTmp(19))
        TotBal(22) = Val(TotBal(22)) + Val(TotTmp(20))
        TotBal(23) = Val(TotBal(23)) + Val(TotTmp(21))
        TotBal(24) = Val(TotBal(24)) + Val(TotTmp(22))
        TotBal(25) = Val(TotBal(25)) + Val(TotTmp(23))
        TotBal(26) = Val(TotBal(26)) + Val(TotTmp(24))
        TotBal(27) = Val(TotBal(27)) + Val(TotTmp(32))
        TotBal(28) = Val(TotBal(28)) + Val(TotTmp(33))
        TotBal(29) = Val(TotBal(29)) + Val(TotTmp(34))
        TotBal(30) = Val(TotBal(30)) + Val(TotTmp(25))
        TotBal(31) = Val(TotBal(31)) + Val(TotTmp(29))
        TotBal(32) = Val(TotBal(32)) + Val(TotTmp(30))
        TotBal(33) = Val(TotBal(33)) + Val(TotTmp(31))
        TotBal(34) = Val(TotBal(34)) + Val(TotTmp(28))

        TotBal(35) = Val(TotBal(35)) + Val(TotTmp(35))
        TotBal(36) = Val(TotBal(36)) + Val(TotTmp(36))
        TotBal(37) = Val(TotBal(37)) + Val(TotTmp(37))
    End Sub

    ''' <summary>
    ''' Entry point for sending a problem report; WithAWS does all the work.
    ''' </summary>
    Public Sub EnviarEscenario()

        WithAWS()

    End Sub

    ''' <summary>
    ''' Emails a problem report to the support mailbox. The sender's name comes from valor, the
    ''' description from valor1 and the reply address from f, along with the user, tenant and open
    ''' company. Each value is HTML-encoded before it goes into the body. answer stays &amp;H5A
    ''' until the message is sent and becomes 0 on success, followed by a confirmation dialog. Any
    ''' failure shows the error and leaves answer at &amp;H5A.
    ''' </summary>
    Public Sub WithAWS()
        answer = &H5A
        Try
            Using mail As New MailMessage()
                mail.From = New MailAddress("soporte@nominas.example", "Nóminas Súper Charged")
                mail.To.Add("soporte@nominas.example")
                ' Replies go to the address the user typed in f. An empty or malformed address
                ' makes MailAddress throw, which reaches the Catch before anything is sent.
                mail.ReplyToList.Add(New MailAddress(f.Trim()))
                mail.Subject = "Nóminas Súper Charged - Reporte de Problema - " & LoginScreen.UsuarioActual
                mail.IsBodyHtml = True

                ' Escape + conversión HTML
                Dim nombreHtml As String = WebUtility.HtmlEncode(valor)
                ' Line breaks are converted after encoding, since HtmlEncode leaves them in place.
                ' CRLF is replaced before LF so a Windows line break becomes one <br> without a
                ' leftover carriage return.
                Dim descripcionHtml As String = WebUtility.HtmlEncode(valor1).Replace(vbCrLf, "<br>").Replace(vbLf, "<br>")
                Dim correoHtml As String = WebUtility.HtmlEncode(f)
                Dim usuarioHtml As String = WebUtility.HtmlEncode(LoginScreen.UsuarioActual)
                Dim tenantHtml As String = WebUtility.HtmlEncode(LoginScreen.TenantActual)
                ' When no company is open, the report shows fixed text instead of UCom.
                Dim companyHtml As String = WebUtility.HtmlEncode(If(CompOn, UCom, "Ninguna abierta"))
                ' hh together with tt gives a 12-hour time with an AM/PM marker.
                Dim fechaHtml As String = DateTime.Now.ToString("yyyy-MM-dd hh:mm:ss tt")

                mail.Body =
                    "<html><body style='font-family:Segoe UI,Arial;font-size:14px;color:#222;'>" &
                    "<div style='padding:15px;border:1px solid #dcdcdc;border-radius:8px;max-width:700px;'>" &
                    "<h2 style='color:#1f4e79;'>Reporte de Problema - Nóminas Súper Charged</h2>" &
                    "<p><b>Producto:</b> Nóminas Súper Charged</p>" &
                    "<p><b>Fecha:</b> " & fechaHtml & "</p>" &
                    "<p><b>Nombre:</b> " & nombreHtml & "</p>" &
                    "<p><b>Email:</b> " & correoHtml & "</p>" &
                    "<p><b>Usuario:</b> " & usuarioHtml & "</p>" &
                    "<p><b>Tenant:</b> " & tenantHtml & "</p>" &
                    "<p><b>Compañía:</b> " & companyHtml & "</p>" &
                    "<hr><p><b>Descripción del problema:</b></p>" &
                    "<p>" & descripcionHtml & "</p>" &
                    "<hr><div style='font-size:12px;color:gray;'>Soporte Técnico</div>" &
                    "</div></body></html>"

                Dim smtpUser As New System.Net.NetworkCredential(
                "SMTP_USERNAME",
                "SMTP_PASSWORD")

                ' On port 587 with EnableSsl set, SmtpClient upgrades the connection with STARTTLS
                ' before it authenticates with the credentials above.
                Using smtp As New SmtpClient(My.Settings.SmtpHost, My.Settings.SmtpPort)
                    smtp.UseDefaultCredentials = False
                    smtp.EnableSsl = My.Settings.SmtpSsl
                    smtp.Credentials = smtpUser
                    smtp.Send(mail)
                End Using

            End Using

            answer = 0

            MsgId = "EscEnviado"
            ErrMsgDialog.ShowDialog()

        Catch ex As Exception
            answer = &H5A
            RenvoDor.Show("No se pudo enviar el reporte: " & ex.Message, MsgBoxStyle.Critical, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Looks for a PMDat row whose PMFecha starts with the year of FechaEnUso. answer stays 0 if
    ''' one exists and becomes &amp;HFF if none does. The year is kept in the shared c. Rows are
    ''' read and compared in memory, and the scan stops at the first match.
    ''' </summary>
    Public Sub VerifyMaximosNuevoAno()
        answer = 0
        c = Left(FechaEnUso, 4)
        Using conn As New MySqlConnector.MySqlConnection(ConnString)
            Using cmd As New MySqlCommand("SELECT PMFecha FROM PMDat", conn)
                conn.Open()
                Using reader As MySqlDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        If Not IsDBNull(reader("PMFecha")) Then
                            If Left(reader("PMFecha").ToString(), 4) = c Then
                                Exit Sub
                            End If
                        End If
                    End While
                End Using
            End Using
        End Using
        answer = &HFF
    End Sub

    ''' <summary>
    ''' Inserts one PMDat row for pYear from the current rate globals, with the values concatenated
    ''' into the statement in column order. PDesEst and PDesFed get the fixed values written here
    ''' instead of values from globals.
    ''' </summary>
    Public Sub InsertMaximum()

        sql = "INSERT INTO PMDat " _
                & "(PMFecha, PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc) " _
                & "VALUES(" & pYear & "," _
                & CStr(pSSoEmp) & "," & CStr(pSSoPat) & "," _
                & CStr(pMedEmp) & "," & CStr(pMedPat) & "," _
                & CStr(pIncEmp) & "," & CStr(pIncPat) & "," _
                & "5.400" & "," & "0.008" & "," & CStr(pSchEmp) & "," _
                & CStr(pMaxSSo) & "," & CStr(pMaxDes) & "," _
                & CStr(pMaxInc) & ")"
        ExecuteSQLCmd(sql)
    End Sub

    ''' <summary>
    ''' Loads the rates of the first PMDat row whose PMFecha falls in year pYear into the shared
    ''' rate globals. With no such row they keep their previous values. pYear is then overwritten
    ''' with that row's date.
    ''' </summary>
    Public Sub TablaPorcientosAnuales()
        Using con As New MySqlConnector.MySqlConnection(ConnString)
            Using cmd As New MySqlCommand(
            "SELECT * FROM PMDat WHERE YEAR(PMFecha)=@Ano LIMIT 1", con)

                cmd.Parameters.AddWithValue("@Ano", pYear)
                con.Open()
                Using rd As MySqlDataReader = cmd.ExecuteReader()

                    If rd.Read() Then
                        pYear = CDate(rd("PMFecha"))
                        pSSoEmp = CDbl(rd("PMPssE"))
                        pSSoPat = CDbl(rd("PMPssP"))
                        pMedEmp = CDbl(rd("PMPMeE"))
                        pMedPat = CDbl(rd("PMPMeP"))
                        pIncEmp = CDbl(rd("PMPIcE"))
                        pIncPat = CDbl(rd("PMPIcP"))
                        pSchEmp = CDbl(rd("PMPSch"))
                        pMaxSSo = CDbl(rd("PMMSSo"))
                        pMaxDes = CDbl(rd("PMMDes"))
                        pMaxInc = CDbl(rd("PMMInc"))
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Loads every employee, ordered by EmpSort, and rebuilds the shared employee-code lists with
    ''' their counts, plus the department, project and category lists. It then loads entities and
    ''' banks through ReadLists. The department, project and category lists are appended to rather
    ''' than cleared, so ClearLists must run first. answer is 0 on success and &amp;HFF if reading
    ''' fails.
    ''' </summary>
    Public Sub ReadEmpleados()
        Dim listacon As List(Of String)
        Dim listaspas As List(Of String)
        Dim listaFin As List(Of String)
        answer = 0
        'Cargar lista de departamentos (y otras).
        'Primer proceso: Bajar todas a las activas.'LO HE ACTIVADO ESTE PROCESO O CONTROL
        listacon = New List(Of String)()
        listaspas = New List(Of String)()
        ConActiveList.Clear()
        ConInactiveList.Clear()
        TotEmpActive = 0
        TotEmpInactive = 0
        Dim MyConnection As MySqlConnection
        Dim MyCommand As MySqlCommand
        MyConnection = New MySqlConnector.MySqlConnection(GetMariaDBConnString())
        MyCommand = MyConnection.CreateCommand()
        MyCommand.CommandText = "SELECT Codigo, Activo, Departamento, Proyecto, Categoria FROM Empleados ORDER BY EmpSort"
        MyConnection.Open()
        rd = MyCommand.ExecuteReader
        Try
            Do While rd.Read
                ' Both branches collect the same placement values; they differ only in which code
                ' list the employee goes into.
                If rd("Activo") = 1 Then
                    listaspas.Add(rd("Codigo"))
                    If rd("Departamento") <> String.Empty Then
                        DepList.Add(rd("Departamento"))
                    End If
                    ' "&SNP" and "&SNC" are placeholder values and are kept out of the project and
                    ' category lists. Because And does not short-circuit, both comparisons run for
                    ' every row.
                    If rd("Proyecto") <> String.Empty And rd("Proyecto") <> "&SNP" Then
                        ProyList.Add(rd("Proyecto"))
                    End If
                    If rd("Categoria") <> String.Empty And rd("Categoria") <> "&SNC" Then
                        CatList.Add(rd("Categoria"))
                    End If
                Else
                    listacon.Add(rd("Codigo"))
                    If rd("Departamento") <> String.Empty Then
                        DepList.Add(rd("Departamento"))
                    End If
                    If rd("Proyecto") <> String.Empty And rd("Proyecto") <> "&SNP" Then
                        ProyList.Add(rd("Proyecto"))
                    End If
                    If rd("Categoria") <> String.Empty And rd("Categoria") <> "&SNC" Then
                        CatList.Add(rd("Categoria"))
                    End If
                End If
            Loop
            rd.Close()
        Catch ex As Exception
            rd.Close()
            MyConnection.Close()
            RenvoDor.Show(ex.Message & vbNewLine & "ReadEmpleados Part 1", MsgBoxStyle.OkOnly, "Atención")
            answer = &HFF
            Exit Sub
        End Try
        ' Distinct removes duplicate codes before they are copied and counted, so each count
        ' equals the number of unique codes in its list.
        listaFin = listacon.Distinct().ToList()
        For Each c In listaFin
            ConActiveList.Add(c)
            TotEmpActive = TotEmpActive + 1
        Next
        listaFin = listaspas.Distinct().ToList()
        For Each c In listaFin
            ConInactiveList.Add(c)
            TotEmpInactive = TotEmpInactive + 1
        Next
        WorkList.Clear()
        ' Drops blanks and duplicates while keeping first-seen order. The list is replaced only
        ' when something is left, so a list with nothing but blanks stays as collected.
        For Each Dep As String In DepList
            If Trim(Dep) = String.Empty Then
            Else
                If Not WorkList.Contains(Dep) Then
                    WorkList.Add(Dep)
                End If
            End If
        Next
        If WorkList.Count > 0 Then
            DepList.Clear()
            For Each elem As String In WorkList
                DepList.Add(elem)
            Next
        End If
        WorkList.Clear()
        For Each Proy As String In ProyList
            If Proy = "&SNP" Then
            Else
                If Not WorkList.Contains(Proy) Then
                    WorkList.Add(Proy)
                End If
            End If
        Next
        If WorkList.Count > 0 Then
            ProyList.Clear()
            For Each elem As String In WorkList
                ProyList.Add(elem)
            Next
        End If
        WorkList.Clear()
        For Each Cat As String In CatList
            If Cat = "&SNC" Then
            Else
                If Not WorkList.Contains(Cat) Then
                    WorkList.Add(Cat)
                End If
            End If
        Next
        If WorkList.Count > 0 Then
            CatList.Clear()
            For Each elem As String In WorkList
                CatList.Add(elem)
            Next
        End If
        WorkList.Clear()
        ' The connection is closed and disposed before ReadLists opens its own.
        rd.Close()
        MyConnection.Close()
        MyConnection.Dispose()
        ReadLists()
    End Sub

    ''' <summary>
    ''' Refills EntList from Entidad and BankList from BankNames over one connection, skipping NULL
    ''' and empty names. Each load has its own Try, so a failure in one still lets the other run. A
    ''' list whose load fails stays empty after its Clear.
    ''' </summary>
    Public Sub ReadLists()
        Using conn As New MySqlConnection(GetMariaDBConnString())
            conn.Open()
            Using cmd As MySqlCommand = conn.CreateCommand()
                EntList.Clear()
                Try
                    cmd.CommandText = "SELECT eEntidad FROM Entidad"
                    ' The reader is disposed before the command is reused, because the connection
                    ' can have only one open reader.
                    Using reader As MySqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            If Not reader.IsDBNull(0) Then
                                Dim s As String = reader(0).ToString()
                                If s <> String.Empty Then EntList.Add(s)
                            End If
                        End While
                    End Using
                Catch ex As Exception
                    RenvoDor.Show(ex.Message & vbNewLine & "ReadList Entidad", MsgBoxStyle.OkOnly, "Atención")
                End Try
                BankList.Clear()
                Try
                    cmd.CommandText = "SELECT BankName FROM BankNames"
                    Using reader As MySqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            If Not reader.IsDBNull(0) Then
                                Dim s As String = reader(0).ToString()
                                If s <> String.Empty Then BankList.Add(s)
                            End If
                        End While
                    End Using
                Catch ex As Exception
                    RenvoDor.Show(ex.Message & vbNewLine & "ReadList BankList", MsgBoxStyle.OkOnly, "Atención")
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Loads into the rate globals the most recent PMDat row dated on or before the shared f, so
    ''' rates change on their effective date. Example: with rows dated Y0101 and Y0701 for some year
    ''' Y, an f in March of Y picks the Y0101 row. NULL columns, or no row at all, leave the earlier
    ''' values in place.
    ''' </summary>
    Public Sub ReadPorcientosSegunFecha()

        ' The first call waits for MdiMain.PMDatTask, if there is one, and merges the latest local
        ' rate lines with UpdatePMDatFromLocalFile. Errors are swallowed and RDone stays False, so
        ' the next call tries again.
        If Not RDone Then
            Try
                ' Blocks the calling thread until the background task finishes. The ?. operator
                ' skips the wait when no task was started.
                MdiMain.PMDatTask?.GetAwaiter().GetResult()
                UpdatePMDatFromLocalFile(False)
                RDone = True
            Catch
            End Try
        End If

        answer = 0
        Using conn As New MySqlConnection(GetMariaDBConnString())
            Using cmd As New MySqlCommand("SELECT * FROM PMDat WHERE PMFecha<=@Fecha ORDER BY PMFecha DESC LIMIT 1", conn)
                cmd.Parameters.AddWithValue("@Fecha", f)
                conn.Open()
                Using rd As MySqlDataReader = cmd.ExecuteReader()
                    If rd.Read() Then
                        If Not IsDBNull(rd("PMPssE")) Then pSSoEmp = Val(rd("PMPssE"))
                        If Not IsDBNull(rd("PMPssP")) Then pSSoPat = Val(rd("PMPssP"))
                        If Not IsDBNull(rd("PMPMeE")) Then pMedEmp = Val(rd("PMPMeE"))
                        If Not IsDBNull(rd("PMPMeP")) Then pMedPat = Val(rd("PMPMeP"))
                        If Not IsDBNull(rd("PMPIcE")) Then pIncEmp = Val(rd("PMPIcE"))
                        If Not IsDBNull(rd("PMPIcP")) Then pIncPat = Val(rd("PMPIcP"))
                        If Not IsDBNull(rd("PMPSch")) Then pSchEmp = Val(rd("PMPSch"))
                        ' The maximums are formatted to two decimals with FormatNumber before they
                        ' are stored.
                        If Not IsDBNull(rd("PMMSSo")) Then pMaxSSo = FormatNumber(rd("PMMSSo"), 2)
                        If Not IsDBNull(rd("PMMDes")) Then pMaxDes = FormatNumber(rd("PMMDes"), 2)
                        If Not IsDBNull(rd("PMMInc")) Then pMaxInc = FormatNumber(rd("PMMInc"), 2)
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Enforces a 60-day trial counted from a first-run date saved as XML in a local file. If the
    ''' file is missing it is created from FilesDef.TimeVr, then it is read back. A blank date means
    ''' first run, and today's date is stored. From day 60 on, the expiry dialog appears, optionally
    ''' followed by online activation, and the main form is disposed. On certain earlier days a
    ''' warning appears unless it was silenced.
    ''' </summary>
    Public Sub VerifyTimeForWarning()
        FileForWarning = My.Settings.ZenvorioPath("Aim.nmbo\AimPFiles\Imp84x.dll")
        'Check if file is there, if not create it
        If Not File.Exists(FileForWarning) Then
            'Save it here as new
            Try
                Dim file = New FileStream(FileForWarning, FileMode.Create)
                Dim writer = New System.Xml.Serialization.XmlSerializer(FilesDef.TimeVr.[GetType]())
                writer.Serialize(file, FilesDef.TimeVr)
                file.Close()
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            End Try
        End If
        'Pick up information from file

        TimeVr = Load(FileForWarning, FilesDef.TimeVr.[GetType]())

        c = Trim(TimeVr.Date1)
        ' Val reads only the leading digits, so any stored MM/dd/yyyy date is nonzero. Only a
        ' blank or non-numeric Date1 counts as a first run.
        If Val(c) = 0 Then
            'Never ran before (1st time activating this product.
            c = Format(Today, "MM/dd/yyyy")
            TimeVr.Date1 = c
            Try
                Dim file = New FileStream(FileForWarning, FileMode.Create)
                Dim writer = New System.Xml.Serialization.XmlSerializer(FilesDef.TimeVr.[GetType]())
                writer.Serialize(file, FilesDef.TimeVr)
                file.Close()
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            End Try
        Else
            'Ran before, get date and do the utmost
            ib = Format(Today, "MM/dd/yyyy")
            c = Trim(TimeVr.Date1)
            ' b receives FechaDiff in "d" units between the stored date and today, and the tests
            ' below treat it as a day count.
            b = FechaDiff("d", c, ib)
            valx = 110
            If b >= 60 Then
                MsgId = "SeAcaboEstaCopia"
                ErrMsgDialog.ShowDialog()
                If answer = 1 Then
                    Dim uu As New ValraNoActivateOnline
                    uu.ShowDialog()
                    MsgId = "ProgSeCerrara"
                    ErrMsgDialog.ShowDialog()
                End If
                MdiMain.Dispose()
            Else
                valx = 122
                ' Warnings fall on pairs of consecutive days, and MostNoMasHoy silences them. Any
                ' other day resets the flag and saves it, so silencing one pair does not carry
                ' over to the next. Example: silenced on day 36, the warning stays silent on day
                ' 37, the flag is reset on day 38, and the warning returns on day 41.
                If b = 36 Or b = 37 Or b = 41 Or b = 42 Or b = 46 Or b = 47 Or b = 51 Or b = 52 Then
                    If Compdata.MostNoMasHoy Then
                    Else
                        MsgId = "QuedaPocoTiempo"
                        ErrMsgDialog.ShowDialog()
                    End If
                Else
                    Compdata.MostNoMasHoy = False
                    Call CompdataXmlSaveNormal()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Devuelve el valor SSO Max. de un año dado (ej: 2025 → 71700).
    ''' Retorna 0 si no hay registro para ese año.
    ''' </summary>
    Public Function GetMaxSS(Ano As Integer) As Double
        ' With several rows in one year and no ORDER BY, which row's maximum comes back is up to
        ' the server.
        Using conn As New MySqlConnection(ConnString)
            Using cmd As New MySqlCommand("SELECT PMMSSo FROM PMDat WHERE YEAR(PMFecha)=@Ano LIMIT 1", conn)
                cmd.Parameters.AddWithValue("@Ano", Ano)
                conn.Open()
                Dim result = cmd.ExecuteScalar()
                If result Is Nothing OrElse IsDBNull(result) Then Return 0
                Return CDbl(result)
            End Using
        End Using
    End Function

    Public Sub UpdatePMDatFromLocalFile(Optional Todos As Boolean = False)
        Try
            If Trim(UCom) = "" Then Exit Sub

            Dim sFilePath As String = My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo")
            If Not System.IO.File.Exists(sFilePath) Then Exit Sub

            Dim sFileContent As String = System.IO.File.ReadAllText(sFilePath)
            If Trim(sFileContent) = "" Then Exit Sub

            Dim lines As String() = sFileContent.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If lines.Length = 0 Then Exit Sub

            Dim startIdx As Integer = If(Todos, 0, Math.Max(0, lines.Length - 5))

            Dim cols As String() = {
                "PMPssE", "PMPssP",
                "PMPMeE", "PMPMeP",
                "PMPIcE", "PMPIcP",
                "PDesEst", "PDesFed",
                "PMPSch", "PMMSSo",
                "PMMDes", "PMMInc"
            }

            Using conP As New MySqlConnection(GetMariaDBConnString())
                conP.Open()

                Dim dtDB As New DataTable()
                Using daD As New MySqlCommand("SELECT * FROM PMDat ORDER BY PMFecha", conP)
                    Using rdr As MySqlDataReader = daD.ExecuteReader()
                        dtDB.Load(rdr)
                    End Using
                End Using

                Using ins As New MySqlCommand(
                    "INSERT INTO PMDat (PMFecha,PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc) " &
                    "VALUES (@Fecha,@PssE,@PssP,@MeE,@MeP,@IcE,@IcP,@DesEst,@DesFed,@Sch,@MaxSS,@MaxDes,@MaxInc)", conP)

                    ins.Parameters.Add("@Fecha", MySqlDbType.VarChar)
                    ins.Parameters.Add("@PssE", MySqlDbType.Double)
                    ins.Parameters.Add("@PssP", MySqlDbType.Double)
                    ins.Parameters.Add("@MeE", MySqlDbType.Double)
                    ins.Parameters.Add("@MeP", MySqlDbType.Double)
                    ins.Parameters.Add("@IcE", MySqlDbType.Double)
                    ins.Parameters.Add("@IcP", MySqlDbType.Double)
                    ins.Parameters.Add("@DesEst", MySqlDbType.Double)
                    ins.Parameters.Add("@DesFed", MySqlDbType.Double)
                    ins.Parameters.Add("@Sch", MySqlDbType.Double)
                    ins.Parameters.Add("@MaxSS", MySqlDbType.Double)
                    ins.Parameters.Add("@MaxDes", MySqlDbType.Double)
                    ins.Parameters.Add("@MaxInc", MySqlDbType.Double)

                    For idx As Integer = startIdx To lines.Length - 1

                        Dim parts As String() = lines(idx).Split(CChar("|"))
                        ' A valid line has exactly 13 fields: the year followed by the twelve
                        ' values, in the order of cols.
                        If parts.Length <> 13 Then Continue For

                        Dim yr As Integer = CInt(Val(parts(0)))
                        Dim numbers(11) As Double
                        For n As Integer = 0 To 11
                            numbers(n) = Val(parts(n + 1))
                        Next

                        Dim sameAsLast As Boolean = False
                        Dim yearExists As Boolean = False
                        Dim lastDate As Date = DateSerial(yr, 1, 1)

                        For Each dr As DataRow In dtDB.Rows
                            Dim dbDate As String = dr("PMFecha").ToString()
                            ' The year is matched as a text prefix of PMFecha.
                            If Not dbDate.StartsWith(yr.ToString()) Then Continue For

                            yearExists = True

                            ' Only eight-character yyyyMMdd dates update lastDate. lastDate starts
                            ' at January 1 of the line's year, so a year whose rows all fail to
                            ' parse still gets January 2.
                            If dbDate.Length = 8 Then
                                Dim d As Date
                                If Date.TryParseExact(dbDate, "yyyyMMdd",
                                               CultureInfo.InvariantCulture,
                                               DateTimeStyles.None, d) Then
                                    If d > lastDate Then lastDate = d
                                End If
                            End If

                            sameAsLast = True
                            For n As Integer = 0 To 11
                                ' Values within 0.0000001 of each other count as equal, so tiny
                                ' differences from floating-point storage are not treated as
                                ' changes.
                                If Math.Abs(CDbl(dr(cols(n))) - numbers(n)) >= 0.0000001 Then
                                    sameAsLast = False
                                    Exit For
                                End If
                            Next

                            If sameAsLast Then Exit For
                        Next

                        If sameAsLast Then Continue For

                        Dim nuevaFechaStr As String
                        If yearExists Then
                            ' Example: if the latest row for year Y is dated Y0101, a changed line
                            ' for Y is inserted as Y0102.
                            nuevaFechaStr = lastDate.AddDays(1).ToString("yyyyMMdd")
                        Else
                            nuevaFechaStr = CStr(yr) & "0101"
                        End If

                        ins.Parameters("@Fecha").Value = nuevaFechaStr
                        ins.Parameters("@PssE").Value = numbers(0)
                        ins.Parameters("@PssP").Value = numbers(1)
                        ins.Parameters("@MeE").Value = numbers(2)
                        ins.Parameters("@MeP").Value = numbers(3)
                        ins.Parameters("@IcE").Value = numbers(4)
                        ins.Parameters("@IcP").Value = numbers(5)
                        ins.Parameters("@DesEst").Value = numbers(6)
                        ins.Parameters("@DesFed").Value = numbers(7)
                        ins.Parameters("@Sch").Value = numbers(8)
                        ins.Parameters("@MaxSS").Value = numbers(9)
                        ins.Parameters("@MaxDes").Value = numbers(10)
                        ins.Parameters("@MaxInc").Value = numbers(11)

                        ins.ExecuteNonQuery()

                        ' The inserted row is also added to the in-memory copy. A later line for
                        ' the same year is then compared against it and dated after it, and a
                        ' repeated line is not inserted twice.
                        Dim newRow As DataRow = dtDB.NewRow()
                        newRow("PMFecha") = nuevaFechaStr
                        For n As Integer = 0 To 11
                            newRow(cols(n)) = numbers(n)
                        Next
                        dtDB.Rows.Add(newRow)

                    Next
                End Using
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message & vbNewLine & "UpdatePMDatFromLocalFile", MsgBoxStyle.Critical, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' One PMDat row held in memory; the field names match the table columns.
    ''' </summary>
    Public Class PMDatRow
        Public PMFecha As String
        Public PMPssE As Double
        Public PMPssP As Double
        Public PMPMeE As Double
        Public PMPMeP As Double
        Public PMPIcE As Double
        Public PMPIcP As Double
        Public PDesEst As Double
        Public PDesFed As Double
        Public PMPSch As Double
        Public PMMSSo As Double
        Public PMMDes As Double
        Public PMMInc As Double
    End Class

    ''' <summary>
    ''' Builds the list PMDat would have after merging the local maximums file, without writing
    ''' anything. The list holds all current database rows plus each file line that matches no row
    ''' of its year. New lines are dated the day after that year's latest database row, or January 1
    ''' of the year. The result is sorted by PMFecha. Returns Nothing when the file does not exist
    ''' or anything fails, including NULL numeric columns.
    ''' </summary>
    Public Function RestaurarPMDatDesdeInternet() As List(Of PMDatRow)
        Try
            Dim apiList As New List(Of PMDatRow)()
            Using con As New MySqlConnector.MySqlConnection(ConnString)
                Using cmd As New MySqlCommand("SELECT * FROM PMDat ORDER BY PMFecha", con)
                    con.Open()
                    Using rd = cmd.ExecuteReader()
                        While rd.Read()
                            Dim m As New PMDatRow
                            m.PMFecha = rd("PMFecha").ToString()
                            m.PMPssE = CDbl(rd("PMPssE"))
                            m.PMPssP = CDbl(rd("PMPssP"))
                            m.PMPMeE = CDbl(rd("PMPMeE"))
                            m.PMPMeP = CDbl(rd("PMPMeP"))
                            m.PMPIcE = CDbl(rd("PMPIcE"))
                            m.PMPIcP = CDbl(rd("PMPIcP"))
                            m.PDesEst = CDbl(rd("PDesEst"))
                            m.PDesFed = CDbl(rd("PDesFed"))
                            m.PMPSch = CDbl(rd("PMPSch"))
                            m.PMMSSo = CDbl(rd("PMMSSo"))
                            m.PMMDes = CDbl(rd("PMMDes"))
                            m.PMMInc = CDbl(rd("PMMInc"))
                            apiList.Add(m)
                        End While
                    End Using
                End Using
            End Using
            Dim path As String = My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo")
            If Not File.Exists(path) Then
                RestaurarPMDatDesdeInternet = Nothing
                Exit Function
            End If
            Dim dbList As New List(Of PMDatRow)()
            For Each it In apiList
                dbList.Add(it)
            Next
            Dim lines As String() = File.ReadAllLines(path)
            For Each line As String In lines
                If Trim(line) = "" Then Continue For
                Dim parts As String() = line.Split(CChar("|"))
                If parts.Length <> 13 Then Continue For
                Dim yr As Integer = CInt(Val(parts(0)))
                Dim r As New PMDatRow
                r.PMPssE = Val(parts(1))
                r.PMPssP = Val(parts(2))
                r.PMPMeE = Val(parts(3))
                r.PMPMeP = Val(parts(4))
                r.PMPIcE = Val(parts(5))
                r.PMPIcP = Val(parts(6))
                r.PDesEst = Val(parts(7))
                r.PDesFed = Val(parts(8))
                r.PMPSch = Val(parts(9))
                r.PMMSSo = Val(parts(10))
                r.PMMDes = Val(parts(11))
                r.PMMInc = Val(parts(12))
                Dim sameAsLatest As Boolean = False
                Dim existeAno As Boolean = False
                Dim dbUltimaFecha As Date = DateSerial(yr, 1, 1)
                ' Unlike UpdatePMDatFromLocalFile, every line of the file is checked, and each
                ' line is compared only against the database rows read above.
                For Each dbItem In apiList
                    If Left(dbItem.PMFecha, 4) <> yr.ToString() Then Continue For

                    existeAno = True

                    Dim d As Date
                    If Date.TryParseExact(dbItem.PMFecha, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                        If d > dbUltimaFecha Then dbUltimaFecha = d
                    End If
                    sameAsLatest = (Math.Abs(dbItem.PMPssE - r.PMPssE) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMPssP - r.PMPssP) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMPMeE - r.PMPMeE) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMPMeP - r.PMPMeP) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMPIcE - r.PMPIcE) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMPIcP - r.PMPIcP) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PDesEst - r.PDesEst) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PDesFed - r.PDesFed) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMPSch - r.PMPSch) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMMSSo - r.PMMSSo) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMMDes - r.PMMDes) < 0.0000001 AndAlso
                    Math.Abs(dbItem.PMMInc - r.PMMInc) < 0.0000001)

                    If sameAsLatest Then Exit For
                Next
                If sameAsLatest Then Continue For

                If existeAno Then
                    r.PMFecha = dbUltimaFecha.AddDays(1).ToString("yyyyMMdd")
                Else
                    r.PMFecha = CStr(yr) & "0101"
                End If
                dbList.Add(r)
            Next
            ' yyyyMMdd strings sort in date order as text, so this gives chronological order.
            Dim ordenada = dbList.OrderBy(Function(x) x.PMFecha).ToList()
            Return ordenada
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the given statement and returns the first column of the first row as text. NULL, no row
    ''' and any error all return an empty string, so callers cannot tell a failure from an empty
    ''' value.
    ''' </summary>
    Public Function ReturnSQLData(sql As String) As String
        Try
            Using con As New MySqlConnector.MySqlConnection(ConnString)
                Using cmd As New MySqlCommand(sql, con)
                    con.Open()
                    Dim result As Object = cmd.ExecuteScalar()
                    If IsDBNull(result) OrElse result Is Nothing Then
                        Return String.Empty
                    Else
                        Return result.ToString()
                    End If
                End Using
            End Using
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Sets FechaMasVieja and FechaMasReciente to the oldest and newest payroll dates. Both stay
    ''' empty when there are no payrolls; on error answer becomes &amp;HFF.
    ''' </summary>
    Public Sub GetAnoMasRecienteYAntiguo()
        FechaMasReciente = "" : FechaMasVieja = ""
        answer = 0
        Try
            Using miConexion As New MySqlConnection(GetMariaDBConnString())
                Using miComando As MySqlCommand = miConexion.CreateCommand()
                    miComando.CommandText = "SELECT Min(FechaNM) AS FechaMenor, Max(FechaNM) AS FechaMayor FROM Nominas"

                    miConexion.Open()
                    Using rd = miComando.ExecuteReader()
                        If rd.Read() AndAlso Not IsDBNull(rd("FechaMayor")) Then
                            FechaMasReciente = rd("FechaMayor").ToString()
                            FechaMasVieja = If(IsDBNull(rd("FechaMenor")), FechaMasReciente, rd("FechaMenor").ToString())
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &HFF
        End Try
    End Sub

    ''' <summary>
    ''' Kills every process with the PDF viewer's name and waits for each to end, then deletes the
    ''' shared report PDF. Any exception ends the routine silently; if it comes from the process
    ''' loop, the delete is skipped.
    ''' </summary>
    Public Sub CerrarSumatraYBorrarPDF()
        Try
            ' Cerrar SumatraPDF si está abierto
            For Each p As Process In Process.GetProcessesByName("SumatraPDF")
                p.Kill()
                p.WaitForExit()
            Next

            ' Ruta del PDF
            Dim pdfFullName As String = AppDir & "AimPr\AimPR.pdf"

            ' Borrar archivo si existe
            If IO.File.Exists(pdfFullName) Then
                IO.File.Delete(pdfFullName)
            End If

        Catch
            'Vamos a dejar solo el pdf
        End Try
    End Sub

    ''' <summary>
    ''' Devuelve una ruta única de PDF temporal en la carpeta AimPdfTemp
    ''' para que cada reporte se abra en su propia instancia de Sumatra.
    ''' </summary>
    Public Function GetTempPdfFile() As String
        Dim tempDir As String = Path.Combine(AppDir, "AimPdfTemp")
        If Not Directory.Exists(tempDir) Then
            Directory.CreateDirectory(tempDir)
        End If
        ' The name includes the time down to milliseconds, so two calls in the same millisecond
        ' get the same path.
        Return Path.Combine(tempDir, "AimPdf_" & Now.ToString("yyyyMMdd_HHmmssfff") & ".pdf")
    End Function

    ''' <summary>
    ''' Elimina PDFs temporales de más de 5 días del directorio AimPdfTemp.
    ''' </summary>
    Public Sub CleanTempPdfs()
        ' Only names matching AimPdf_*.pdf are considered. Each delete has its own Try, so a file
        ' that cannot be removed is skipped and the rest are still processed. The loop variable f
        ' hides the module-wide f.
        Dim tempDir As String = Path.Combine(AppDir, "AimPdfTemp")
        If Not Directory.Exists(tempDir) Then Return

        For Each f As String In Directory.GetFiles(tempDir, "AimPdf_*.pdf")
            Try
                If File.GetLastWriteTime(f) < Now.AddDays(-5) Then
                    File.Delete(f)
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Totals the Nominas columns needed for the employer's monthly contributions, for the months
    ''' from valor1 up to but not including valor2. It then computes the contributions with the
    ''' current rates. ClearTotales941PR runs first. A failed read sets answer to &amp;HFF and
    ''' returns before any computation.
    ''' </summary>
    Public Sub GetCantidadPorMes()
        ClearTotales941PR()
        answer = 0
        sql = "SELECT " &
                      "COALESCE(SUM(TotSujMR),0) AS TDmr, " &
                      "COALESCE(SUM(TotSujMR2),0) AS TotSujMr2, " &
                      "COALESCE(SUM(TotSujSS),0) AS TsSS, " &
                      "COALESCE(SUM(Propinas),0) AS TPropinas " &
                      "FROM Nominas " &
                      "WHERE FechaNM>=@Desde AND FechaNM<@Hasta"
        Dim MyConnection As MySqlConnection
        Dim MyCommand As MySqlCommand
        MyConnection = New MySqlConnector.MySqlConnection(ConnString)
        MyCommand = MyConnection.CreateCommand()

        MyCommand.CommandText = sql
        ' Appending 01 turns each yyyyMM value into the first day of that month, giving a
        ' half-open range: a valor2 three months after valor1 covers exactly three months.
        MyCommand.Parameters.AddWithValue("@Desde", valor1 & "01")
        MyCommand.Parameters.AddWithValue("@Hasta", valor2 & "01")
        MyConnection.Open()
        Try
            rd = MyCommand.ExecuteReader
            If rd.Read() Then
                TDmr = rd("TDmr")
                TotSujMr2 = rd("TotSujMr2")
                TsSS = rd("TsSS")
                TPropinas = rd("TPropinas")
            End If
            rd.Close()
            MyConnection.Close()
        Catch ex As Exception
            MyConnection.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = &HFF
            Exit Sub
        End Try

        ' Medical contributions use pMedPat on TDmr plus a fixed 0.009 rate on TotSujMr2. Only
        ' TMedicaR is rounded.
        TMedicaR = TDmr * pMedPat
        TMedicaR = Math.Round(TMedicaR, 2)
        TMedicaA = TotSujMr2 * 0.009

        ' Tips are taken out of the social security base so each part gets its own rounded figure.
        ' Example: TsSS 10000, TPropinas 2000 and a pSSoPat of 0.062 give 8000 * 0.062 = 496 for
        ' TSegSocR and 2000 * 0.062 = 124 for TSegSocA.
        valCal9 = TsSS - TPropinas
        TSegSocR = valCal9 * pSSoPat
        TSegSocR = Math.Round(TSegSocR, 2)
        TSegSocA = TPropinas * pSSoPat
        TSegSocA = Math.Round(TSegSocA, 2)
        TSSMedAPagarR = TMedicaR + TMedicaA + TSegSocR + TSegSocA

    End Sub

    ''' <summary>
    ''' Detecta nóminas agrícolas sospechosas en un rango de fechas.
    ''' Compara cada nómina mixta contra la agrícola dominante del mismo día.
    ''' </summary>
    Public Function VerificarNominasAgricolasSospechosas(Desde As String, Hasta As String, avisos As List(Of String)) As Boolean
        Dim sospechosas As New List(Of String)()
        Try
            Using mcon As New MySqlConnection(GetMariaDBConnString())
                mcon.Open()
                ' Obtener nóminas mixtas cuyo día tiene >=1 nómina agrícola que supera a las no-agrícolas
                sql = "SELECT n.FechaNm,n.CodigoNM,n.Nombre,n.ApellidoPat " &
                      "FROM Nominas n " &
                      "INNER JOIN (" &
                      "SELECT FechaNm FROM Nominas " &
                      "WHERE FechaNm>=@Desde AND FechaNm<=@Hasta " &
                      "GROUP BY FechaNm " &
                      "HAVING COUNT(*)>=3 " &
                      "AND SUM(CASE WHEN EmpAgrNs=1 THEN 1 ELSE 0 END)>SUM(CASE WHEN IFNULL(EmpAgrNs,0)=0 THEN 1 ELSE 0 END) " &
                      "AND SUM(CASE WHEN IFNULL(EmpAgrNs,0)=0 THEN 1 ELSE 0 END)<=2" &
                      ") x ON n.FechaNm=x.FechaNm " &
                      "WHERE IFNULL(n.EmpAgrNs,0)=0 " &
                      "ORDER BY n.FechaNm,n.CodigoNM"
                ' The inner query keeps dates in the range that have at least three payroll rows,
                ' where rows with EmpAgrNs 1 outnumber rows with EmpAgrNs 0 or NULL, and there are
                ' at most two of the latter. The outer query returns those latter rows. Example: a
                ' date with four agricultural rows and one other flags that one; a date with one
                ' agricultural row and two others flags nothing. Rows with any other EmpAgrNs
                ' value count on neither side.
                Using mvp As New MySqlCommand(sql, mcon)
                    mvp.Parameters.AddWithValue("@Desde", Desde)
                    mvp.Parameters.AddWithValue("@Hasta", Hasta)
                    ' rv here is a local reader that hides the shared rv used by the totals
                    ' routines.
                    Using rv As MySqlDataReader = mvp.ExecuteReader()
                        While rv.Read()
                            ' Each warning has the form "date|code|name|reason". The name is
                            ' trimmed in case one of its parts is empty.
                            sospechosas.Add(rv("FechaNm").ToString() & "|" & rv("CodigoNM").ToString() & "|" & Trim(rv("Nombre").ToString() & " " & rv("ApellidoPat").ToString()) & "|Nómina mayormente agrícola")
                        End While
                    End Using
                End Using
            End Using
        Catch
            ' Errors are swallowed and reported as False, the same result as finding nothing, and
            ' avisos is left untouched.
            Return False
        End Try
        If sospechosas.Count > 0 Then
            avisos.AddRange(sospechosas)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Detecta empleados con historial agrícola predominante en el año indicado.
    ''' Compara cada empleado contra sí mismo.
    ''' </summary>
    Public Function VerificarHistorialAgricola(Ano As String, avisos As List(Of String)) As Boolean
        Dim sospechosas As New List(Of String)()
        Try
            Using mcon As New MySqlConnection(GetMariaDBConnString())
                mcon.Open()
                sql = "SELECT n.FechaNm,n.CodigoNM,n.Nombre,n.ApellidoPat " &
                      "FROM Nominas n " &
                      "INNER JOIN (" &
                      "SELECT CodigoNM,COUNT(*) AS Total,SUM(CASE WHEN EmpAgrNs=1 THEN 1 ELSE 0 END) AS Agricolas " &
                      "FROM Nominas WHERE FechaNm>=@AnoDesde AND FechaNm<=@AnoHasta " &
                      "GROUP BY CodigoNM HAVING COUNT(*)>=4 AND SUM(CASE WHEN EmpAgrNs=1 THEN 1 ELSE 0 END)>=3" &
                      ") h ON h.CodigoNM=n.CodigoNM " &
                      "WHERE n.FechaNm>=@AnoDesde AND n.FechaNm<=@AnoHasta " &
                      "AND IFNULL(n.EmpAgrNs,0)=0 " &
                      "ORDER BY n.FechaNm,n.CodigoNM"
                ' For one calendar year, flags every non-agricultural payroll of employees who had
                ' at least four payrolls that year, at least three of them agricultural. Example:
                ' an employee with five payrolls, three agricultural, has both other payrolls
                ' flagged; an employee with four payrolls, two agricultural, is not flagged. The
                ' year bounds are the year followed by 0101 and by 1231, compared against FechaNm.
                Using mvp As New MySqlCommand(sql, mcon)
                    mvp.Parameters.AddWithValue("@AnoDesde", Ano & "0101")
                    mvp.Parameters.AddWithValue("@AnoHasta", Ano & "1231")
                    Using rv As MySqlDataReader = mvp.ExecuteReader()
                        While rv.Read()
                            sospechosas.Add(rv("FechaNm").ToString() & "|" & rv("CodigoNM").ToString() & "|" & Trim(rv("Nombre").ToString() & " " & rv("ApellidoPat").ToString()) & "|Historial mayormente agrícola")
                        End While
                    End Using
                End Using
            End Using
        Catch
            Return False
        End Try
        If sospechosas.Count > 0 Then
            avisos.AddRange(sospechosas)
            Return True
        End If
        Return False
    End Function

    Public Sub GuardarNumerosChequesLote(cheques As List(Of KeyValuePair(Of String, String)))
        If cheques Is Nothing OrElse cheques.Count = 0 Then Exit Sub
        Dim sb As New System.Text.StringBuilder("UPDATE Nominas SET NumeroCheque = CASE pID")
        Dim ids As New List(Of String)()
        Using con As New MySqlConnection(GetMariaDBConnString())
            Using cmd As New MySqlCommand()
                cmd.Connection = con
                For i As Integer = 0 To cheques.Count - 1
                    Dim pid = "@id" & i
                    Dim num = "@numero" & i
                    sb.Append(" WHEN " & pid & " THEN " & num)
                    ids.Add(pid)
                    cmd.Parameters.AddWithValue(pid, cheques(i).Key)
                    cmd.Parameters.AddWithValue(num, cheques(i).Value)
                Next
                sb.Append(" ELSE NumeroCheque END WHERE pID IN (")
                sb.Append(String.Join(",", ids))
                sb.Append(")")
                cmd.CommandText = sb.ToString()
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Opens the company named in FileToOpen for the logged-in tenant and user. It first works out
    ''' which database to open and whether the user may open it. Diagnostic copies and other
    ''' tenants' companies are for the support account only, and another tenant's company is opened
    ''' through a new diagnostic copy, not directly. It then switches the shared company state,
    ''' reloads company data and screens, and records the last company used. Any failure along the
    ''' way ends with CompOn False and a message.
    ''' </summary>
    Public Async Function OpenCompany() As Task
        If String.IsNullOrWhiteSpace(LoginScreen.TenantActual) OrElse String.IsNullOrWhiteSpace(FileToOpen) Then
            RenvoDor.Show("No se pudo identificar el cliente o la compañía.", MsgBoxStyle.Critical, "Atención")
            CompOn = False
            Exit Function
        End If
        Dim esSoporte As Boolean = False
        ' Support access needs both the fixed support user name and one of three fixed tenants.
        esSoporte = String.Equals(LoginScreen.UsuarioActual, "soporte.tecnico", StringComparison.OrdinalIgnoreCase) AndAlso
            (New String() {"nm_license_166", "nm_license_168", "nm_license_169"}).Contains(LoginScreen.TenantActual)
        Dim dbOrigen As String = FileToOpen
        Dim esDiagnostico As Boolean = False
        Try
            ' Names starting with aimdiag_ are existing diagnostic copies. The registry must show
            ' that the copy still exists as a schema and was made for the support user. dbOrigen
            ' then becomes its source database, which appears in the window title.
            If FileToOpen.StartsWith("aimdiag_", StringComparison.OrdinalIgnoreCase) Then
                If Not esSoporte Then Throw New Exception("No tiene autorización para abrir compañías de diagnóstico.")
                Using conDiag As New MySqlConnection(GetMariaConStringSecurity())
                    conDiag.Open()
                    Dim sqlDiag As String = "SELECT d.source_db FROM nm_admin.nm_support_diagnostics d JOIN information_schema.SCHEMATA s ON s.SCHEMA_NAME=d.diagnostic_db WHERE d.diagnostic_db=@db AND d.support_user=@u LIMIT 1"
                    Using cmdDiag As New MySqlCommand(sqlDiag, conDiag)
                        cmdDiag.Parameters.AddWithValue("@db", FileToOpen)
                        cmdDiag.Parameters.AddWithValue("@u", "soporte.tecnico")
                        Dim origen As Object = cmdDiag.ExecuteScalar()
                        If origen Is Nothing Then Throw New Exception("La copia de diagnóstico no existe o no está autorizada.")
                        dbOrigen = origen.ToString()
                        esDiagnostico = True
                    End Using
                End Using
            Else
                Dim tenantCompania As String = ""
                Using conTenant As New MySqlConnection(GetMariaConStringSecurity())
                    conTenant.Open()
                    ' Only active, registered companies are found, and the owning tenant decides
                    ' which branch follows.
                    Dim sqlTenant As String = "SELECT tenant_key FROM nm_admin.nm_companies WHERE db_name=@db AND active=1 LIMIT 1"
                    Using cmdTenant As New MySqlCommand(sqlTenant, conTenant)
                        cmdTenant.Parameters.AddWithValue("@db", dbOrigen)
                        Dim tenant As Object = cmdTenant.ExecuteScalar()
                        If tenant Is Nothing Then Throw New Exception("La compañía no está registrada o está inactiva.")
                        tenantCompania = tenant.ToString()
                    End Using
                End Using
                If String.Equals(tenantCompania, LoginScreen.TenantActual, StringComparison.OrdinalIgnoreCase) Then
                    Using conPerm As New MySqlConnection(GetMariaConStringSecurity())
                        conPerm.Open()
                        ' Same tenant: the user must be active and either have the admin role or
                        ' an active link to this company in nm_user_companies.
                        Dim sqlPerm As String = "SELECT COUNT(*) FROM nm_admin.nm_users u JOIN nm_admin.nm_companies c ON c.tenant_key=u.tenant_key WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 AND c.db_name=@db AND c.active=1 AND (LOWER(u.role)='admin' OR EXISTS (SELECT 1 FROM nm_admin.nm_user_companies uc WHERE uc.tenant_key=u.tenant_key AND uc.user_id=u.id AND uc.company_id=c.id AND uc.active=1))"
                        Using cmdPerm As New MySqlCommand(sqlPerm, conPerm)
                            cmdPerm.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                            cmdPerm.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                            cmdPerm.Parameters.AddWithValue("@db", dbOrigen)
                            If Convert.ToInt32(cmdPerm.ExecuteScalar()) = 0 Then
                                RenvoDor.Show("No tiene permiso para abrir esta compañía.", MsgBoxStyle.Exclamation, "Atención")
                                CompOn = False
                                Exit Function
                            End If
                        End Using
                    End Using
                Else
                    ' Different tenant: only support may continue, and never on the live database.
                    ' A diagnostic copy is created, and its name must match the expected pattern
                    ' before it replaces FileToOpen. The Finally block restores the cursor even if
                    ' creation fails.
                    If Not esSoporte Then
                        RenvoDor.Show("Esta compañía no pertenece al cliente conectado.", MsgBoxStyle.Exclamation, "Atención")
                        CompOn = False
                        Exit Function
                    End If
                    MdiMain.Cursor = Cursors.WaitCursor
                    Try
                        ' The continuation returns to the UI thread because the Windows Forms
                        ' synchronization context is captured; the form updates below depend on
                        ' this.
                        Dim copiaDiag As String = Await ABS_Manager.CrearDiagnosticoABSAsync(dbOrigen)
                        If String.IsNullOrWhiteSpace(copiaDiag) OrElse Not Regex.IsMatch(copiaDiag, "^aimdiag_[a-f0-9]{16}_[0-9]+_[0-9]+$") Then Throw New Exception("ABS no devolvió una copia de diagnóstico válida.")
                        FileToOpen = copiaDiag
                        esDiagnostico = True
                    Finally
                        MdiMain.Cursor = Cursors.Default
                    End Try
                End If
            End If

            FlagStart = True
            ' When no company was open yet, the main screen is shown first and CompanyInUse is
            ' cleared.
            If Not CompOn Then
                MainScreen.MdiParent = MdiMain
                MainScreen.WindowState = FormWindowState.Maximized
                MainScreen.Show()
                CompanyInUse = String.Empty
            End If
            ' The previous company is kept in valor15 before UCom and CompanyInUse are pointed at
            ' the new database.
            valor15 = PreCompanyInUse
            UCom = FileToOpen
            CompanyInUse = UCom
            ' Idle pooled connections are closed before OpenDatabase runs, so none left from the
            ' previous company stay open.
            MySqlConnection.ClearAllPools()
            OpenDatabase()
            ' If CompOn is still False after OpenDatabase, the method stops here with answer &H8F
            ' and the screens are not reloaded.
            If Not CompOn Then
                answer = &H8F
                Exit Function
            End If
            HayNom = CBool(CheckSiHayNominas())
            ' The lists are cleared before ReadEmpleados appends to them.
            ClearLists()
            MdiMain.CloseAllForms()
            FixOriginalTables()
            ReadDatosSys()
            ReadEmpleados()
            MainScreen.SetCompanyData()
            MainScreen.GetInfoForLowerLeftDialog()
            ' The test label and window title mark diagnostic copies; only real companies are
            ' saved with SetLastFile.
            MainScreen.lbPrueba.Visible = esDiagnostico
            If esDiagnostico Then
                MainScreen.lbPrueba.Text = "COMPAÑÍA PRUEBA"
                MdiMain.Text = "COPIA DE DIAGNÓSTICO - " & dbOrigen
            Else
                SetLastFile()
            End If
            Try
                Using conLast As New MySqlConnection(GetMariaConStringSecurity())
                    conLast.Open()
                    ' ON DUPLICATE KEY updates the existing row when a unique key collides,
                    ' otherwise a row is inserted. A failure only produces a warning, because the
                    ' company is already open at this point.
                    Dim sqlLast As String = "INSERT INTO nm_admin.nm_last_company (tenant_key,username,db_name) VALUES (@t,@u,@d) ON DUPLICATE KEY UPDATE db_name=VALUES(db_name),updated_at=CURRENT_TIMESTAMP"
                    Using cmdLast As New MySqlCommand(sqlLast, conLast)
                        cmdLast.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                        cmdLast.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                        cmdLast.Parameters.AddWithValue("@d", UCom)
                        cmdLast.ExecuteNonQuery()
                    End Using
                End Using
            Catch exLast As Exception
                RenvoDor.Show("No se pudo guardar la última compañía utilizada: " & exLast.Message, MsgBoxStyle.Exclamation, "Atención")
            End Try
            MdiMain.Timer1.Enabled = True
            FlagStart = False
            ' answer is left at &HFF after a successful open.
            answer = &HFF
            MainScreen.ug1.ActiveRow = Nothing
        Catch ex As Exception
            ' Any exception while working out or loading the company leaves it marked as closed.
            ' FlagStart is reset in Finally on every path.
            CompOn = False
            RenvoDor.Show("No se pudo abrir la compañía: " & ex.Message, MsgBoxStyle.Critical, "Atención")
        Finally
            FlagStart = False
        End Try
    End Function

    ''' <summary>
    ''' Opens the company whose name was left in valor16, then saves it with SetLastFile. As an
    ''' Async Sub it is not awaited by its caller, and SetLastFile runs whether or not OpenCompany
    ''' succeeded.
    ''' </summary>
    Public Async Sub OpenCompanyAfterEmail()
        CompanyInUse = valor16
        FileToOpen = valor16
        Await OpenCompany()
        SetLastFile()
    End Sub
End Module
