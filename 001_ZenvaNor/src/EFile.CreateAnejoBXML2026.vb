Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Text.Json
Imports System.IO
Imports System.Xml.Serialization


Partial Public Module EFile

    Private Sub CreateAnejoBXML2026(frm As Contribuciones941)

        frm.GetTotalesPorDiaAnejoB()
        ' A value of 255 in answer after the totals step stops the section. answer is changed to
        ' 162 first, the same value the reconciliation exit below sets, so whatever reads answer
        ' sees both early exits the same way. Neither exit has written anything to the file.
        If answer = 255 Then
            answer = 162
            Exit Sub
        End If
        ' Both flags are cleared before any month is written, so a value left over from an earlier
        ' run cannot change this run's totals. Nothing in this method sets ACentT9412026 to True;
        ' it is only read and cleared at each month total, so any adjustment there depends on
        ' state set by code called from here.
        ACent9412026 = False
        ACentT9412026 = False

        ' The reconciliation runs before the opening tag is written. If it returns False, the file
        ' gets no ScheduleB element at all rather than an unclosed one.
        If frm.CuadrarAnejoBConLinea12() = False Then
            answer = 162
            Exit Sub
        End If

        ' valCal10 collects the month totals that are actually written, so it must start at zero
        ' for each run. Otherwise the quarter total would carry the sums from an earlier call.
        valCal10 = 0.0

        ' Write line to file...
        ' Create a new StreamWriter.
        Dim sw As StreamWriter = File.AppendText(FileToSave)
        ' Every path past this point reaches the closing tag at the end of the method, so the
        ' element is always closed once it has been opened.
        sw.WriteLine("<IRS941ScheduleB documentName=""IRS941ScheduleB"" documentId=""B"">")

        ' Each write opens FileToSave in append mode and closes it again. Closing flushes the
        ' text, so the tag is on disk before SetDayAndNumber2026 runs, and anything that call
        ' appends to the same file lands after it.
        sw.Close()

        ' A month gets a detail block only when its total on frm is positive. A zero or negative
        ' total writes nothing for that month and adds nothing to valCal10.
        If frm.un32.Value > 0 Then
            Dim swm0 As StreamWriter = File.AppendText(FileToSave)
            swm0.WriteLine("<TaxLiabilityQtrMonthlyDetail>")
            swm0.WriteLine("<MonthOfQuarterCd>1</MonthOfQuarterCd>")
            swm0.Close()

            ' Days are visited from 1 up to 31 and only days above zero are passed on, so day
            ' entries come out in ascending order with empty days left out. Each check sets cu0 to
            ' the day number and b to that day's amount, then calls SetDayAndNumber2026.
            If frm.un1M01.Value > 0 Then
                cu0 = 1
                b = frm.un1M01.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M02.Value > 0 Then
                cu0 = 2
                b = frm.un1M02.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M03.Value > 0 Then
                cu0 = 3
                b = frm.un1M03.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M04.Value > 0 Then
                cu0 = 4
                b = frm.un1M04.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M05.Value > 0 Then
                cu0 = 5
                b = frm.un1M05.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M06.Value > 0 Then
                cu0 = 6
                b = frm.un1M06.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M07.Value > 0 Then
                cu0 = 7
                b = frm.un1M07.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M08.Value > 0 Then
                cu0 = 8
                b = frm.un1M08.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M09.Value > 0 Then
                cu0 = 9
                b = frm.un1M09.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M10.Value > 0 Then
                cu0 = 10
                b = frm.un1M10.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M11.Value > 0 Then
                cu0 = 11
                b = frm.un1M11.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M12.Value > 0 Then
                cu0 = 12
                b = frm.un1M12.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M13.Value > 0 Then
                cu0 = 13
                b = frm.un1M13.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M14.Value > 0 Then
                cu0 = 14
                b = frm.un1M14.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M15.Value > 0 Then
                cu0 = 15
                b = frm.un1M15.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M16.Value > 0 Then
                cu0 = 16
                b = frm.un1M16.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M17.Value > 0 Then
                cu0 = 17
                b = frm.un1M17.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M18.Value > 0 Then
                cu0 = 18
                b = frm.un1M18.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M19.Value > 0 Then
                cu0 = 19
                b = frm.un1M19.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M20.Value > 0 Then
                cu0 = 20
                b = frm.un1M20.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M21.Value > 0 Then
                cu0 = 21
                b = frm.un1M21.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M22.Value > 0 Then
                cu0 = 22
                b = frm.un1M22.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M23.Value > 0 Then
                cu0 = 23
                b = frm.un1M23.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M24.Value > 0 Then
                cu0 = 24
                b = frm.un1M24.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M25.Value > 0 Then
                cu0 = 25
                b = frm.un1M25.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M26.Value > 0 Then
                cu0 = 26
                b = frm.un1M26.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M27.Value > 0 Then
                cu0 = 27
                b = frm.un1M27.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M28.Value > 0 Then
                cu0 = 28
                b = frm.un1M28.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M29.Value > 0 Then
                cu0 = 29
                b = frm.un1M29.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M30.Value > 0 Then
                cu0 = 30
                b = frm.un1M30.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un1M31.Value > 0 Then
                cu0 = 31
                b = frm.un1M31.Value
                SetDayAndNumber2026(frm)
            End If
            ' The month total is formatted with two decimals. For example, 12345.6 becomes
            ' "12,345.60" under a culture that groups digits with commas; the Replace below then
            ' turns it into "12345.60" for the XML.
            b = FormatNumber(frm.un32.Value, 2)
            ' When the flag is set and the month total is positive, un28 is added to this month's
            ' total. The flag is then cleared, so the addition happens once and later months add
            ' un28 only if the flag is set again.
            If ACentT9412026 = True And b > 0 Then
                b += frm.un28.Value
                ACentT9412026 = False
            End If
            b = Replace(b, ",", "")
            ' The same value written as the month total goes into the quarter sum, including any
            ' un28 addition. Month totals of 12345.60, 8000.00 and 9500.25 give valCal10 =
            ' 29845.85.
            valCal10 += b
            Dim sw3 As StreamWriter = File.AppendText(FileToSave)
            sw3.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
            sw3.WriteLine("</TaxLiabilityQtrMonthlyDetail>")

            sw3.Close()

        End If

        ' The second month follows the same steps as the first. The exception is days 29 to 31,
        ' which are only written if the calendar month actually has them.
        If frm.un33.Value > 0 Then
            Dim sw4 As StreamWriter = File.AppendText(FileToSave)
            sw4.WriteLine("<TaxLiabilityQtrMonthlyDetail>")
            sw4.WriteLine("<MonthOfQuarterCd>2</MonthOfQuarterCd>")
            sw4.Close()

            ' Days 1 to 28 exist in every month, so they are written without any calendar check.
            If frm.un2M01.Value > 0 Then
                cu0 = 1
                b = frm.un2M01.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M02.Value > 0 Then
                cu0 = 2
                b = frm.un2M02.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M03.Value > 0 Then
                cu0 = 3
                b = frm.un2M03.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M04.Value > 0 Then
                cu0 = 4
                b = frm.un2M04.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M05.Value > 0 Then
                cu0 = 5
                b = frm.un2M05.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M06.Value > 0 Then
                cu0 = 6
                b = frm.un2M06.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M07.Value > 0 Then
                cu0 = 7
                b = frm.un2M07.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M08.Value > 0 Then
                cu0 = 8
                b = frm.un2M08.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M09.Value > 0 Then
                cu0 = 9
                b = frm.un2M09.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M10.Value > 0 Then
                cu0 = 10
                b = frm.un2M10.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M11.Value > 0 Then
                cu0 = 11
                b = frm.un2M11.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M12.Value > 0 Then
                cu0 = 12
                b = frm.un2M12.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M13.Value > 0 Then
                cu0 = 13
                b = frm.un2M13.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M14.Value > 0 Then
                cu0 = 14
                b = frm.un2M14.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M15.Value > 0 Then
                cu0 = 15
                b = frm.un2M15.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M16.Value > 0 Then
                cu0 = 16
                b = frm.un2M16.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M17.Value > 0 Then
                cu0 = 17
                b = frm.un2M17.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M18.Value > 0 Then
                cu0 = 18
                b = frm.un2M18.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M19.Value > 0 Then
                cu0 = 19
                b = frm.un2M19.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M20.Value > 0 Then
                cu0 = 20
                b = frm.un2M20.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M21.Value > 0 Then
                cu0 = 21
                b = frm.un2M21.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M22.Value > 0 Then
                cu0 = 22
                b = frm.un2M22.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M23.Value > 0 Then
                cu0 = 23
                b = frm.un2M23.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M24.Value > 0 Then
                cu0 = 24
                b = frm.un2M24.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M25.Value > 0 Then
                cu0 = 25
                b = frm.un2M25.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M26.Value > 0 Then
                cu0 = 26
                b = frm.un2M26.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M27.Value > 0 Then
                cu0 = 27
                b = frm.un2M27.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un2M28.Value > 0 Then
                cu0 = 28
                b = frm.un2M28.Value
                SetDayAndNumber2026(frm)
            End If
            ' MesIni is the calendar month that is second in the chosen quarter: 2, 5, 8 or 11 for
            ' rbT1 to rbT4. If more than one button is checked, the last match wins. If none is
            ' checked, MesIni stays 0 and DaysInMonth throws ArgumentOutOfRangeException, so one
            ' quarter must be selected first.
            Dim MesIni As Integer
            If frm.rbT1.Checked = True Then
                MesIni = 2
            End If
            If frm.rbT2.Checked = True Then
                MesIni = 5
            End If
            If frm.rbT3.Checked = True Then
                MesIni = 8
            End If
            If frm.rbT4.Checked = True Then
                MesIni = 11
            End If

            ' AnoInUse must convert to a year from 1 to 9999 for DaysInMonth to accept it.
            ' Examples: month 2 in 2026 gives 28, so days 29 to 31 are skipped; month 2 in 2028
            ' gives 29; month 5 gives 31; month 11 gives 30.
            Dim CatidadDiasMesIni As Integer = System.DateTime.DaysInMonth(CInt(AnoInUse), MesIni)

            ' Each later day is written only when the month length reaches it. A value entered in
            ' a day the month does not have is left out of the day list, but it still counts in
            ' un33, which is written as the month total below.
            If CatidadDiasMesIni >= 29 Then
                If frm.un2M29.Value > 0 Then
                    cu0 = 29
                    b = frm.un2M29.Value
                    SetDayAndNumber2026(frm)
                End If
            End If
            If CatidadDiasMesIni >= 30 Then
                If frm.un2M30.Value > 0 Then
                    cu0 = 30
                    b = frm.un2M30.Value
                    SetDayAndNumber2026(frm)
                End If
            End If
            If CatidadDiasMesIni >= 31 Then
                If frm.un2M31.Value > 0 Then
                    cu0 = 31
                    b = frm.un2M31.Value
                    SetDayAndNumber2026(frm)
                End If
            End If
            ' Same formatting, un28 adjustment and comma removal as month one. If the flag was
            ' already used and cleared in month one, un28 is not added here unless something set
            ' the flag again.
            b = FormatNumber(frm.un33.Value, 2)
            If ACentT9412026 = True And b > 0 Then
                b += frm.un28.Value
                ACentT9412026 = False
            End If
            b = Replace(b, ",", "")
            ' Adds the written month-two value to the quarter sum, so the quarter total stays
            ' equal to the sum of the month totals in the file.
            valCal10 += b
            Dim sw6 As StreamWriter = File.AppendText(FileToSave)
            sw6.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
            sw6.WriteLine("</TaxLiabilityQtrMonthlyDetail>")

            sw6.Close()

        End If

        ' The third month repeats the month-one steps, walking days 1 to 31 with no calendar
        ' check.
        If frm.un34.Value > 0 Then
            Dim sw7 As StreamWriter = File.AppendText(FileToSave)
            sw7.WriteLine("<TaxLiabilityQtrMonthlyDetail>")
            sw7.WriteLine("<MonthOfQuarterCd>3</MonthOfQuarterCd>")
            sw7.Close()

            ' cu0 and b are overwritten for each day before the call, so whatever the previous day
            ' left in them has no effect on this one.
            If frm.un3M01.Value > 0 Then
                cu0 = 1
                b = frm.un3M01.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M02.Value > 0 Then
                cu0 = 2
                b = frm.un3M02.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M03.Value > 0 Then
                cu0 = 3
                b = frm.un3M03.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M04.Value > 0 Then
                cu0 = 4
                b = frm.un3M04.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M05.Value > 0 Then
                cu0 = 5
                b = frm.un3M05.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M06.Value > 0 Then
                cu0 = 6
                b = frm.un3M06.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M07.Value > 0 Then
                cu0 = 7
                b = frm.un3M07.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M08.Value > 0 Then
                cu0 = 8
                b = frm.un3M08.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M09.Value > 0 Then
                cu0 = 9
                b = frm.un3M09.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M10.Value > 0 Then
                cu0 = 10
                b = frm.un3M10.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M11.Value > 0 Then
                cu0 = 11
                b = frm.un3M11.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M12.Value > 0 Then
                cu0 = 12
                b = frm.un3M12.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M13.Value > 0 Then
                cu0 = 13
                b = frm.un3M13.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M14.Value > 0 Then
                cu0 = 14
                b = frm.un3M14.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M15.Value > 0 Then
                cu0 = 15
                b = frm.un3M15.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M16.Value > 0 Then
                cu0 = 16
                b = frm.un3M16.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M17.Value > 0 Then
                cu0 = 17
                b = frm.un3M17.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M18.Value > 0 Then
                cu0 = 18
                b = frm.un3M18.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M19.Value > 0 Then
                cu0 = 19
                b = frm.un3M19.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M20.Value > 0 Then
                cu0 = 20
                b = frm.un3M20.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M21.Value > 0 Then
                cu0 = 21
                b = frm.un3M21.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M22.Value > 0 Then
                cu0 = 22
                b = frm.un3M22.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M23.Value > 0 Then
                cu0 = 23
                b = frm.un3M23.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M24.Value > 0 Then
                cu0 = 24
                b = frm.un3M24.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M25.Value > 0 Then
                cu0 = 25
                b = frm.un3M25.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M26.Value > 0 Then
                cu0 = 26
                b = frm.un3M26.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M27.Value > 0 Then
                cu0 = 27
                b = frm.un3M27.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M28.Value > 0 Then
                cu0 = 28
                b = frm.un3M28.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M29.Value > 0 Then
                cu0 = 29
                b = frm.un3M29.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M30.Value > 0 Then
                cu0 = 30
                b = frm.un3M30.Value
                SetDayAndNumber2026(frm)
            End If
            If frm.un3M31.Value > 0 Then
                cu0 = 31
                b = frm.un3M31.Value
                SetDayAndNumber2026(frm)
            End If
            ' This is the last chance for the un28 addition. If the flag is still set here but
            ' this month's total is not positive, the flag stays True after this method returns.
            b = FormatNumber(frm.un34.Value, 2)
            If ACentT9412026 = True And b > 0 Then
                b += frm.un28.Value
                ACentT9412026 = False
            End If
            b = Replace(b, ",", "")
            ' After this line valCal10 holds the sum of every month total written, and nothing
            ' more.
            valCal10 += b
            Dim sw9 As StreamWriter = File.AppendText(FileToSave)
            sw9.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
            sw9.WriteLine("</TaxLiabilityQtrMonthlyDetail>")

            sw9.Close()

        End If

        ' Formatted and stripped of commas the same way as the month totals. If no month was
        ' written, valCal10 is still 0 and the quarter total is written as "0.00"; 29845.85
        ' becomes "29,845.85" and then "29845.85".
        b = FormatNumber(valCal10, 2)
        b = Replace(b, ",", "")
        Dim sw10 As StreamWriter = File.AppendText(FileToSave)

        sw10.WriteLine("<TotalQuarterTaxLiabilityAmt>" & b & "</TotalQuarterTaxLiabilityAmt>")

        ' Closes the root element opened at the start. Every detail block has already been closed,
        ' so the section nests correctly.
        sw10.WriteLine("</IRS941ScheduleB>")
        sw10.Close()

    End Sub


End Module
