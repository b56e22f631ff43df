Imports System.Net.Http
Imports System.Reflection
Imports System.Data.OleDb
Imports System.IO
Imports gCursor.Sys
Imports Ionic.Zip
Imports System.Web
Imports Gnostice.PDFOne
Imports System.Text.Json

Partial Public Module EFile

    ''' <summary>
    ''' Appends an IRS943A element to the file named by FileToSave, with twelve monthly liability
    ''' groups of daily amounts, and declares plain property classes for response payloads.
    ''' Create943A sets the order: for each month, SetMes opens a group, SetDiaPorDia writes one day
    ''' per call, and SumaDelMes writes the month total and closes the group. The helpers share
    ''' module state: c is the day within the month, f is the index into Fi, valcal is the running
    ''' month total and b is the text written. Every helper opens and closes its own appending
    ''' writer, so no other writer may hold the file open meanwhile.
    ''' </summary>
    Public Class AckResponse
        Public Property output As String
        Public Property data As data
    End Class

    Public Class data
        Public Property MessageID As String
        Public Property content As Byte()
        Public Property Relatesto As String
        Public Property Statustxt As String

    End Class

    Public Class SubmissionResponse
        Public Property ok As Boolean
        Public Property [error] As String
        Public Property message As String
        Public Property data As SubmissionData
    End Class

    Public Class SubmissionData
        Public Property MessageID As String
        Public Property Relatesto As String
        Public Property Statustxt As String
        Public Property etin As String
        Public Property appSysId As String
        Public Property submissionId As String
        Public Property environment As String
    End Class

    Private Sub Create943A(frm As Contribuciones943)

        SetFieldArray()
        Dim headerWriter As System.IO.StreamWriter
        headerWriter = System.IO.File.AppendText(FileToSave)
        ' The element carries documentId "B" and stays open until the last lines of this method
        ' write its closing tag.
        Dim y As String = "<IRS943A documentId=" & CChar(Chr(34)) & "B" & CChar(Chr(34)) & ">"
        headerWriter.WriteLine(y)
        headerWriter.Close()

        ' c and valcal must be reset before each month. c restarts at 1 for DayNum while f follows
        ' the day-of-year index, so February's first day writes DayNum 1 from Fi(32).
        c = 0
        valcal = 0
        SetMes("JANUARY")
        For i = 1 To 31
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        ' Fi is read as a 366-day layout. February spans 32 to 60 in a leap year and 32 to 59
        ' otherwise, and March always starts at 61, so index 60 is never read in a non-leap year.
        answer = System.DateTime.IsLeapYear(AnoInUse)
        i4 = 59
        If answer = True Then
            i4 = 60
        End If

        c = 0
        valcal = 0
        SetMes("FEBRUARY")
        For i = 32 To i4
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("MARCH")
        For i = 61 To 91
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("APRIL")
        For i = 92 To 121
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("MAY")
        For i = 122 To 152
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("JUNE")
        For i = 153 To 182
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("JULY")
        For i = 183 To 213
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("AUGUST")
        For i = 214 To 244
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("SEPTEMBER")
        For i = 245 To 274
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("OCTOBER")
        For i = 275 To 305
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("NOVEMBER")
        For i = 306 To 335
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        c = 0
        valcal = 0
        SetMes("DECEMBER")
        For i = 336 To 366
            c = c + 1
            f = i
            SetDiaPorDia()
        Next
        SumaDelMes()

        Dim totalsWriter As System.IO.StreamWriter
        totalsWriter = System.IO.File.AppendText(FileToSave)
        ' The closing total comes from un65, not from the monthly sums computed above.
        b = frm.un65.Value
        totalsWriter.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
        totalsWriter.WriteLine("</IRS943A>")
        totalsWriter.Close()

    End Sub

    ''' <summary>
    ''' Only opens a group and writes its month code, so SumaDelMes must follow to close it.
    ''' </summary>
    Private Sub SetMes(Mes As String)
        Dim groupWriter As System.IO.StreamWriter
        groupWriter = System.IO.File.AppendText(FileToSave)
        groupWriter.WriteLine("<MonthlyTaxLiabilityGrp>")
        groupWriter.WriteLine("<MonthCd>" & Mes & "</MonthCd>")
        groupWriter.Close()

    End Sub

    ''' <summary>
    ''' Val turns non-numeric text into 0, and days with zero are still written. The same value is
    ''' added to valcal for the month total.
    ''' </summary>
    Private Sub SetDiaPorDia()
        Dim groupWriter As System.IO.StreamWriter
        groupWriter = System.IO.File.AppendText(FileToSave)
        groupWriter.WriteLine("<DailyTaxLiabilityDetail>")
        groupWriter.WriteLine("<DayNum>" & c & "</DayNum>")
        groupWriter.WriteLine("<TaxLiabilityAmt>" & Val(Fi(CInt(f))) & "</TaxLiabilityAmt>")
        groupWriter.WriteLine("</DailyTaxLiabilityDetail>")
        groupWriter.Close()
        valcal += Val(Fi(CInt(f)))
    End Sub

    ''' <summary>
    ''' With days of 100 and 50.25 and all other days empty, the month total written is 150.25.
    ''' </summary>
    Private Sub SumaDelMes()
        Dim totalsWriter As System.IO.StreamWriter
        totalsWriter = System.IO.File.AppendText(FileToSave)
        b = valcal
        totalsWriter.WriteLine("<TotalMonthlyLiabilityAmt>" & b & "</TotalMonthlyLiabilityAmt>")
        totalsWriter.WriteLine("</MonthlyTaxLiabilityGrp>")
        totalsWriter.Close()
    End Sub

End Module
