Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinGrid
Imports System.Globalization
Imports Gnostice.PDFOne

Partial Public Module EFile

#Region "Electronic file routines"


#Region "AnnualTotalsSchema"
    ''' <summary>
    ''' Reads daily totals keyed by date string, checks their sum against un36 on the form, puts a
    ''' gap of up to 5 cents into the latest positive day, then appends an IRS945A block to
    ''' Variables.FileToSave. Every failure sets Variables.answer to 162 and returns before the file
    ''' is opened, so nothing partial is written. Keys must be yyyyMMdd strings, because the month
    ''' filter compares them as text and DayNum is read from characters 7 and 8.
    ''' </summary>
    Private Sub CreateAnejo945AXML2026(ByVal frm As Contribuciones944)

        ' Base on total liability line 9 (Total del impuesto federal sobre retención de ISR, empleado sector privado y público)
        ' on Fed module we already have cut off retention
        ' compare sum of amount on 945A with line 9 of 944 (line 9 here is total liability for period)

        Dim totalsPerDay As Dictionary(Of String, Decimal)

        ' Errors raised while the dictionary is built are caught here, so they show as a message
        ' and the export stops instead of the exception escaping.
        Try
            ' Get the dictionary with the totals per day
            totalsPerDay = frm.GetTotalesPorDia945A(Variables.AnoInUse)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 162
            Exit Sub
        End Try

        ' Sum the totals
        Dim totalFromDictionary As Decimal = totalsPerDay.Values.Sum()

        ' Get the total from the 944 form
        Dim total944 As Decimal = CDec(frm.un36.Value)

        ' Calculate the difference
        Dim difference As Decimal = Math.Round(total944 - totalFromDictionary, 2, System.MidpointRounding.AwayFromZero)

        ' Check if the difference is greater than 5 cents
        If Math.Abs(difference) > 0.05D Then
            ' Handle the case where the totals don't align
            RenvoDor.Show("La Forma 945-A difiere de la línea 9 de la 944 por $" & Math.Abs(difference).ToString("0.00") & ".", MsgBoxStyle.OkOnly, "Atención")
            ' Example: un36 at 100.00 against a day sum of 99.93 gives a difference of 0.07, which
            ' is over 0.05 and stops the export; a sum of 99.96 gives 0.04 and goes on.
            Variables.answer = 162
            Exit Sub
        End If

        ' If the difference is less than or equal to 5 cents, adjust the last day's total
        ' If the difference has a value add to or subtract from the last day of the tax period ($0.05 maximum)
        Dim lastDayKey As String

        ' When the totals match exactly, no day is searched for, so a dictionary with no positive
        ' day still exports.
        If difference <> 0 Then
            ' Find the last day with a positive contribution to add error.
            lastDayKey = totalsPerDay _
                .Where(Function(x) x.Value > 0) _
                .Select(Function(x) x.Key) _
                .OrderBy(Function(x) x) _
                .LastOrDefault()

            ' Only modify the value if a valid key was found.
            If lastDayKey IsNot Nothing AndAlso totalsPerDay(lastDayKey) + difference >= 0 Then
                ' Example: a difference of -0.03 with the last positive day 20260331 at 150.00
                ' leaves that day at 149.97; with yyyyMMdd keys, the last key in text order is the
                ' latest date.
                totalsPerDay(lastDayKey) += difference
            Else
                ' Reached when no day is above zero, or when a negative difference would take the
                ' chosen day below zero.
                RenvoDor.Show("No se pudo cuadrar la Forma 945-A.", MsgBoxStyle.OkOnly, "Atención")
                Variables.answer = 162
                Exit Sub
            End If
        End If


        ' Indexed by MonthIndex - 1 to give the text written in MonthCd.
        Dim months() As String = {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST",
                                  "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER"}

        ' Open XML file in StreamWriter for output using UTF-8 encoding
        Using writer As StreamWriter = File.AppendText(Variables.FileToSave)

            ' Write the root start element for IRS 945 A
            writer.WriteLine("<IRS945A documentId=""B"">")

            ' Loop through each month
            For MonthIndex As Integer = 1 To 12

                ' Filter the dictionary based on the start and end dates of the current month
                Dim filteredTotalsPerDay As List(Of KeyValuePair(Of String, Decimal)) = totalsPerDay _
                    .Where(Function(item) item.Key >= New DateTime(Year:=Variables.AnoInUse, Month:=MonthIndex, Day:=1).ToString("yyyyMMdd") _
                                    AndAlso item.Key <= New DateTime(Year:=Variables.AnoInUse, Month:=MonthIndex, Day:=DateTime.DaysInMonth(Variables.AnoInUse, MonthIndex)).ToString("yyyyMMdd")) _
                    .OrderBy(Function(item) item.Key) _
                    .ToList()

                ' Check if the filtered dictionary is empty
                If filteredTotalsPerDay.Count = 0 Then

                    ' Skip to the next month if no data is found

                Else
                    ' A group is written only for a month with at least one day in the dictionary,
                    ' so empty months are left out rather than written with zero totals.
                    writer.WriteLine("<MonthlyTaxLiabilityGrp>")
                    writer.WriteLine("<MonthCd>" & months(MonthIndex - 1) & "</MonthCd>")

                    ' If data is found, proceed to write the details
                    For Each row As KeyValuePair(Of String, Decimal) In filteredTotalsPerDay
                        writer.WriteLine("<DailyTaxLiabilityDetail>")
                        ' Characters 7 and 8 of the key hold the day, and CInt drops the leading
                        ' zero, so 20260305 writes 5.
                        writer.WriteLine("<DayNum>" & CInt(row.Key.Substring(6, 2)) & "</DayNum>") ' Key contains date
                        ' The invariant culture keeps a period as the decimal separator whatever
                        ' the Windows regional settings are.
                        writer.WriteLine("<TaxLiabilityAmt>" & row.Value.ToString("0.00", CultureInfo.InvariantCulture) & "</TaxLiabilityAmt>") ' Value contains amount
                        writer.WriteLine("</DailyTaxLiabilityDetail>")
                    Next
                    ' Write the total for the current month
                    Dim totalMonthlyLiabilityAmt As Decimal = filteredTotalsPerDay.Sum(Function(x) x.Value)
                    ' This sum is taken after the rounding change, so the adjusted day counts in
                    ' its month total.
                    writer.WriteLine("<TotalMonthlyLiabilityAmt>" & totalMonthlyLiabilityAmt.ToString("0.00", CultureInfo.InvariantCulture) & "</TotalMonthlyLiabilityAmt>")
                    ' The annual total written after the loop is total944 itself, not the sum of
                    ' the days.
                    writer.WriteLine("</MonthlyTaxLiabilityGrp>")
                End If
            Next

            ' Write the final total for the entire year
            writer.WriteLine("<TotalTaxLiabilityAmt>" & total944.ToString("0.00", CultureInfo.InvariantCulture) & "</TotalTaxLiabilityAmt>")

            ' Write the root end element
            writer.WriteLine("</IRS945A>")
        End Using

    End Sub
#End Region

#End Region

End Module
