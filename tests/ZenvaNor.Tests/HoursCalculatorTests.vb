Imports System.Reflection
Imports ZenvaNor

' The hours calculator (CalculateHoursDay), opened from the payroll screen ("Trabajar con Nóminas",
' its calculator button): a week's time cards give regular hours (8 a day, 40 a week), extra hours and
' meal-period hours, which go back to the employee's line (an employee hired after the 2017 reform
' gets the meal hours as Tiempo ½ B); opened again it shows the accepted card.
Public Class HoursCalculatorTests

    ''' <summary>Types the digits in the cell of the grid and leaves it, as the user does.</summary>
    Private Shared Sub Punch(C As CalculateHoursDay, row As Integer, col As Integer, digits As String)
        C.dgvCalculateHrs.Rows(row).Cells(col).Value = digits
        GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(C.dgvCalculateHrs, {New DataGridViewCellEventArgs(col, row)})
    End Sub

    <Fact>
    Public Sub AWeekOfTimeCardsGivesRegularExtraAndMealHoursToThePayrollLine()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim Totals As String() = Nothing
        Dim Day0 As String() = Nothing
        Dim Day5 As String() = Nothing
        Dim Again As String()() = Nothing
        Dim Shows As Integer = 0
        Try
            Using Msg = PayMessages(Seen), _
                  Cards = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          Dim Cells = Function(R As Integer) Enumerable.Range(1, 9).Select(Function(K) Convert.ToString(C.dgvCalculateHrs.Rows(R).Cells(K).Value)).ToArray()
                          Shows += 1
                          If Day0 IsNot Nothing Then
                              ' Opened again: the accepted card is shown back; leaving changes nothing.
                              Again = New String()() {Cells(0), Cells(5), New String() {C.txt1stRegular.Text, C.txt1stExtra.Text, C.txt1stMeal.Text, C.txtSimple.Text, C.txtHalfTime.Text}}
                              C.btnExit.PerformClick()
                              Return
                          End If
                          ' Day 0: 7:00-12:00 and 12:30-6:00, 10:30 with a half-hour meal break after a 5-hour shift.
                          Punch(C, 0, 1, "700") : Punch(C, 0, 2, "1200") : Punch(C, 0, 3, "1230") : Punch(C, 0, 4, "600")
                          ' Days 1 to 5: 8:00-4:00 without a meal break; the sixth day passes 40 hours.
                          For R As Integer = 1 To 5
                              Punch(C, R, 1, "800") : Punch(C, R, 2, "400")
                          Next
                          Day0 = Cells(0)
                          Day5 = Cells(5)
                          Totals = {C.txt1stRegular.Text, C.txt1stExtra.Text, C.txt1stMeal.Text, C.txtSimple.Text, C.txtHalfTime.Text}
                          C.btnAccept.PerformClick()
                      End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                F.ub5.PerformClick()
                Assert.Equal("A1", F.tbCodigo.Text)
                F.ub1.PerformClick()
                Assert.Equal({"7:00", "12:00", "12:30", "6:00", "", "", "08:00", "02:30", ""}, Day0)
                Assert.Equal({"8:00", "4:00", "", "", "", "", "", "08:00", "01:00"}, Day5)
                Assert.Equal({"40:00", "10:30", "05:00", "40:00", "15:30"}, Totals)
                Assert.Equal(40D, CDec(F.unHrsS0.Value))
                Assert.Equal(0D, CDec(F.unHrsD0.Value))
                Assert.Equal(10.5D, CDec(F.unHrsM0.Value))
                Assert.Equal(5D, CDec(F.unHrsM1.Value))
                Assert.Equal(0D, CDec(F.unHrsD1.Value))
                ' The calculator gave the payroll screen back: it opens again from it.
                Assert.True(F.ub1.CanSelect, "the payroll screen stayed disabled")
                F.ub1.PerformClick()
                Assert.Equal(2, Shows)
                Assert.Equal(Day0, Again(0))
                Assert.Equal(Day5, Again(1))
                Assert.Equal(Totals, Again(2))
                Assert.Equal(10.5D, CDec(F.unHrsM0.Value))
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
    End Sub

    ' Seven days of 6:00-5:00 (11 hours) are 77 hours: 40 regular and 37 extra, more than a day's
    ' worth, which the payroll line still gets when the card is accepted.
    <Fact>
    Public Sub AWeekWithMoreThan24ExtraHoursIsAccepted()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim Extra As String = Nothing
        Try
            Using Msg = PayMessages(Seen), _
                  Cards = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          For R As Integer = 0 To 6
                              Punch(C, R, 1, "600") : Punch(C, R, 2, "500")
                          Next
                          Extra = C.txt1stExtra.Text
                          C.btnAccept.PerformClick()
                      End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                F.ub5.PerformClick()
                F.ub1.PerformClick()
                Assert.Equal("37:00", Extra)
                Assert.Equal(40D, CDec(F.unHrsS0.Value))
                Assert.Equal(37D, CDec(F.unHrsM0.Value))
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
    End Sub

    ' Saved with the line, the accepted card stays in CalculatorData under the line's IDt; the line opened
    ' again on a fresh payroll screen hands the card back to the calculator.
    <Fact>
    Public Sub TheCardOfASavedLineIsKeptAndShownWhenTheLineIsOpenedAgain()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim First As String() = Nothing
        Dim Again As String() = Nothing
        Try
            Using Msg = PayMessages(Seen), _
                  Cards = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          If First IsNot Nothing Then
                              Again = Enumerable.Range(0, 10).Select(Function(K) Convert.ToString(C.dgvCalculateHrs.Rows(1).Cells(K).Value)).Concat({C.txt1stRegular.Text}).ToArray()
                              C.btnExit.PerformClick()
                              Return
                          End If
                          Punch(C, 1, 1, "800") : Punch(C, 1, 2, "430")
                          First = Enumerable.Range(0, 10).Select(Function(K) Convert.ToString(C.dgvCalculateHrs.Rows(1).Cells(K).Value)).Concat({C.txt1stRegular.Text}).ToArray()
                          C.btnAccept.PerformClick()
                      End Sub)
                For Each Pass In {1, 2}
                    Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                    F.dtFecha.Value = New Date(2026, 1, 9)
                    F.cbTipo.SelectedIndex = 0
                    F.ub5.PerformClick()
                    Assert.Equal("A1", F.tbCodigo.Text)
                    F.ub1.PerformClick()
                    If Pass = 1 Then F.ub3.PerformClick()
                    F.Close()
                Next
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
        Assert.Equal({"01/08/2026", "8:00", "4:30"}, First.Take(3))
        Dim Card As String = CStr(Scalar("SELECT c.Tarjeta FROM `" & PayDb & "`.CalculatorData c JOIN `" & PayDb & "`.Nominas n ON n.IDt=c.IDt WHERE n.CodigoNM='A1'"))
        Assert.Contains(vbTab & "4:30" & vbTab, Card)
        Assert.Equal(First, Again)
    End Sub

    ' A biweekly card with its hours all in week two (day 7, 8:00-6:00: 8 regular, 2 extra and 1 meal
    ' hour), opened again: accepted as it is, and again with a week-one day of 8:00-4:00 added (8
    ' regular and 1 meal hour), the payroll line still gets week two's hours.
    <Fact>
    Public Sub ABiweeklyCardOpenedAgainKeepsTheSecondWeeksHours()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim Shows As Integer = 0
        Dim Week2 As String() = Nothing
        Dim Lines As New List(Of Decimal())
        Try
            Using Msg = PayMessages(Seen), _
                  Cards = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          Shows += 1
                          If Shows = 1 Then Punch(C, 7, 1, "800") : Punch(C, 7, 2, "600")
                          If Shows = 2 Then Week2 = {C.txt2ndRegular.Text, C.txt2ndExtra.Text, C.txt2ndMeal.Text, C.txtSimple.Text}
                          If Shows = 3 Then Punch(C, 0, 1, "800") : Punch(C, 0, 2, "400")
                          C.btnAccept.PerformClick()
                      End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 1
                F.ub5.PerformClick()
                Assert.Equal("A1", F.tbCodigo.Text)
                For Pass As Integer = 1 To 3
                    F.ub1.PerformClick()
                    Lines.Add({CDec(F.unHrsS0.Value), CDec(F.unHrsM0.Value), CDec(F.unHrsM1.Value)})
                Next
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
        Assert.Equal({"08:00", "02:00", "01:00", "08:00"}, Week2)
        Assert.Equal({8D, 2D, 1D}, Lines(0))
        Assert.Equal({8D, 2D, 1D}, Lines(1))
        Assert.Equal({16D, 2D, 2D}, Lines(2))
    End Sub

    ' In decimal mode the time is typed with the dot the cell allows: 8.00 to 4.50 is 8:00 to 4:30,
    ' 8.5 hours, so 8 regular, half an hour extra and the meal hour of a day without a break.
    <Fact>
    Public Sub ADecimalTimeTypedWithADotIsTotalled()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim Day0 As String() = Nothing
        Try
            Using Msg = PayMessages(Seen), _
                  Cards = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          C.rdDecimal.Checked = True
                          Punch(C, 0, 1, "8.00") : Punch(C, 0, 2, "4.50")
                          Day0 = Enumerable.Range(1, 9).Select(Function(K) Convert.ToString(C.dgvCalculateHrs.Rows(0).Cells(K).Value)).ToArray()
                          C.btnAccept.PerformClick()
                      End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                F.ub5.PerformClick()
                F.ub1.PerformClick()
                Assert.Equal({"8:00", "4:50", "", "", "", "", "08:00", "00:30", "01:00"}, Day0)
                Assert.Equal(8D, CDec(F.unHrsS0.Value))
                Assert.Equal(0.5D, CDec(F.unHrsM0.Value))
                Assert.Equal(1D, CDec(F.unHrsM1.Value))
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
    End Sub

    ' Two days of 8:00-4:00, then the second one cleared with a 0 in its entry: the week is one day.
    <Fact>
    Public Sub ADayClearedWithAZeroLeavesTheWeeksTotals()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim Totals As String() = Nothing
        Try
            Using Msg = PayMessages(Seen), _
                  Cards = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          Punch(C, 0, 1, "800") : Punch(C, 0, 2, "400")
                          Punch(C, 1, 1, "800") : Punch(C, 1, 2, "400")
                          Punch(C, 1, 1, "0")
                          Totals = {C.txt1stRegular.Text, C.txt1stMeal.Text, C.txtSimple.Text, C.txtHalfTime.Text, Convert.ToString(C.dgvCalculateHrs.Rows(1).Cells(1).Value)}
                          C.btnAccept.PerformClick()
                      End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 0
                F.ub5.PerformClick()
                F.ub1.PerformClick()
                Assert.Equal({"08:00", "01:00", "08:00", "01:00", ""}, Totals)
                Assert.Equal(8D, CDec(F.unHrsS0.Value))
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
    End Sub

    ' A monthly card (31 days, every cell up to index 310 of the card) with a day of 8:00-4:00 and the
    ' meal hour typed in its own cell, opened again: the first rows' meal cells come back as typed.
    <Fact>
    Public Sub AMonthlyCardOpenedAgainKeepsItsMealCells()
        NewPayrollCompany()
        AddPayEmployee("A1", "1", "TipoHora1", 15, "EstCivil", "S")
        Variables.vls(0) = ""
        Dim Seen As New List(Of String)
        Dim Cards As New List(Of String())
        Try
            Using Msg = PayMessages(Seen), _
                  Shown = WhenShown(Of CalculateHoursDay)(
                      Sub(C)
                          If Cards.Count = 0 Then Punch(C, 0, 1, "800") : Punch(C, 0, 2, "400") : Punch(C, 0, 9, "1:00")
                          Cards.Add(Enumerable.Range(1, 8).Select(Function(K) Convert.ToString(C.dgvCalculateHrs.Rows(0).Cells(K).Value)).
                              Concat(Enumerable.Range(0, 12).Select(Function(R) Convert.ToString(C.dgvCalculateHrs.Rows(R).Cells(9).Value))).ToArray())
                          If Cards.Count = 1 Then C.btnAccept.PerformClick() Else C.btnExit.PerformClick()
                      End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                F.dtFecha.Value = New Date(2026, 1, 9)
                F.cbTipo.SelectedIndex = 3
                F.ub5.PerformClick()
                Assert.Equal("A1", F.tbCodigo.Text)
                F.ub1.PerformClick()
                F.ub1.PerformClick()
            End Using
        Finally
            ClosePayProgram()
            Variables.vls(0) = ""
        End Try
        Assert.Empty(Seen)
        Assert.Equal(2, Cards.Count)
        Assert.Equal({"800", "400", "", "", "", "", "", "", "1:00", "", "", "", "", "", "", "", "", "", "", ""}, Cards(0))
        Assert.Equal(Cards(0), Cards(1))
    End Sub

End Class
