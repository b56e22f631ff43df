Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports Gnostice.PDFOne

''' <summary>
''' Turns daily clock-in and clock-out pairs typed into a ten-column grid into regular, extra and
''' meal-penalty hours, with week and period totals shown in read-only text boxes. A caller first
''' runs SetDataToGrid, which picks the period length. It then either rebuilds a grid saved earlier
''' in the shared vls array or lists fresh dates, and Load and Shown place the cursor. Each finished
''' cell edit goes through CellEndEdit, which normalises the typed time, recomputes that row with
''' minuteCalculation or decimalCalculation, and reruns later rows of the same week, because each
''' row caps its regular hours against the week's regular total. Accept writes every cell and total
''' back into vls and the Return* fields, and the print button lays the same grid out as a PDF.
''' </summary>
Public Class CalculateHoursDay

#Region "Var Definitions"
   ''' <summary>
   ''' Senc, Dobl, TMed and Meal are filled only by SaveCalculatorData and handed out through the
   ''' Return* functions; they stay Nothing if the form is left with the exit button.
   ''' </summary>
   Private Senc As String
   Private Dobl As String
   Private TMed As String
   Private Meal As String
   ''' <summary>
   ''' Caller's date string from SetDataToGrid, parsed with CDate whenever the grid is relisted
   ''' while usi is True.
   ''' </summary>
   Private Feci As String
   ''' <summary>
   ''' True when the caller fixed the date: SetDataToGrid then disables the period buttons and the
   ''' date picker, and both SetDataToGrid and btnClean list dates from Feci instead of today.
   ''' </summary>
   Private usi As Boolean
   ''' <summary>
   ''' Number of grid cells SaveCalculatorData copies into vls(1..ct), column by column: 70 weekly,
   ''' 160 biweekly, 310 monthly, set together with x in SetDataToGrid.
   ''' </summary>
   Private ct As Integer
   ''' <summary>
   ''' Rows per period chosen by SetDataToGrid (7, 16 or 31); it is both the row count passed to
   ''' FnShowDates and the column stride of the vls layout used by FillGrid and SaveCalculatorData.
   ''' </summary>
   Private x As Byte
   ''' <summary>
   ''' Backing table for the hidden UltraGrid1; SetColumnsForRep clears and rebuilds its columns
   ''' each time, so one instance serves the whole life of the form.
   ''' </summary>
   Private reportTable As DataTable = New DataTable("Data Calculador")
#End Region

#Region "Form Control"

   ''' <summary>
   ''' Every close request is cancelled, so the form only goes away through Dispose in btnAccept and
   ''' btnExit; Load also hides the control box.
   ''' </summary>
   Private Sub CalculateHoursDay_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      e.Cancel = True 'to suppress the X.
   End Sub

   ''' <summary>
   ''' Puts the first cell straight into edit mode once the window is visible; the row check keeps
   ''' BeginEdit off an empty grid.
   ''' </summary>
   Private Sub CalculateHoursDay_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
      If Me.dgvCalculateHrs.Rows.Count = 0 Then
         Exit Sub
      End If
      Me.dgvCalculateHrs.Focus()
      Me.dgvCalculateHrs.BeginEdit(True)
   End Sub

   ''' <summary>
   ''' Public because btnClean calls it again to reset the layout. It reads Rows(0) without a check,
   ''' so SetDataToGrid must have filled the grid before the form is shown.
   ''' </summary>
   Public Sub CalculateHoursDay_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
      Me.ControlBox = False
      Me.tblMain.Dock = DockStyle.Fill

      Me.dgvCalculateHrs.CurrentCell = Me.dgvCalculateHrs.Rows(0).Cells(1)
      ' The week boxes only hold text at this point after FillGrid restored an accepted session
      ' (a biweekly card may have hours in week two only), so the three summary boxes are
      ' restored from the slots 286 to 288 that SaveCalculatorData writes (317 to 319 on a
      ' monthly card, whose cells fill 1 to 310).
      Dim o As Integer = If(ct = 310, 31, 0)
      If Me.txt1stRegular.Text <> "" Or Me.txt1stExtra.Text <> "" Or Me.txt2ndRegular.Text <> "" Then
         Me.txtSimple.Text = Variables.vls(286 + o)
         Me.txtDouble.Text = Variables.vls(287 + o)
         Me.txtHalfTime.Text = Variables.vls(288 + o)
      End If
      Me.Text = FilesDef.SysDatos.sNombrePat
   End Sub

#End Region

#Region "Gridview and Period Management"

   ''' <summary>
   ''' Entry point for the caller, run before the form is shown. tpe picks the period (1 weekly, 2
   ''' biweekly, 3 monthly); any other value leaves x and ct unchanged, which is 0 on a new form and
   ''' gives an empty grid. us True locks the period and date to Fec.
   ''' </summary>
   Public Sub SetDataToGrid(ByVal us As Boolean, ByVal Fec As String, ByVal tpe As Integer)
      usi = us
      Feci = Fec
      ' Checking a radio button fires its CheckedChanged handler, which lists dates from the
      ' picker's current value; the FillGrid or FnShowDates call below binds a new table, so only
      ' the last listing stays.
      Me.rbWeekly.Checked = True


      If tpe = 1 Then
         x = 7
         ct = 70
         Me.rbWeekly.Checked = True
      End If
      If tpe = 2 Then
         x = 16
         ct = 160
         Me.rbBiweekly.Checked = True
      End If
      If tpe = 3 Then
         x = 31
         ct = 310
         Me.rbMonthly.Checked = True
      End If

      ' Without a caller date the picker starts at the current time; with one, every control that
      ' could change the period or date is disabled so the grid stays on Fec.
      If usi = False Then
         Me.dtDate.Value = Now
      Else
         Me.rbWeekly.Enabled = False
         Me.rbBiweekly.Enabled = False
         Me.rbMonthly.Enabled = False
         Me.dtDate.Enabled = False
         Me.dtDate.Value = CDate(Feci)
      End If
      ' SaveCalculatorData sets vls(0) to "1", so a positive value means an earlier accepted
      ' session is still in vls and is rebuilt instead of listing empty dates.
      If Val(vls(0)) > 0 Then
         FillGrid(x)
      Else
         Try
            If us = False Then
               FnShowDates(x, Date.Now)
            Else
               FnShowDates(x, CDate(Feci))
            End If
         Catch ex As Exception
            Throw
         End Try
      End If
      ' Keeps the date column in place while the time columns scroll sideways; the column name
      ' must match GetGridColumnName.
      Me.dgvCalculateHrs.Columns("Fecha/Date").Frozen = True
   End Sub

#Region "Fill the data to the Grid"
   ''' <summary>
   ''' Rebuilds the grid from vls, where SaveCalculatorData stored grid column k of row r at index 1
   ''' + r + k*x. i starts at 1 because vls(0) is the saved flag. Example: weekly (x = 7), the
   ''' fourth row's Extra (column 8) is read from vls(4 + 8*7) = vls(60).
   ''' </summary>
   Private Sub FillGrid(ByVal intDays As Integer)
      Dim i As Integer = 1
      Try
         Dim dtt As DataTable = GetGridColumnName()
         Dim dtr As DataRow = Nothing
         For index As Integer = 0 To (intDays - 1)
            dtr = dtt.NewRow
            dtr("Fecha/Date") = vls(i)
            dtr("Entrada/Entry") = vls(i + Me.x)
            dtr("Salida/Departure") = vls(i + 2 * Me.x)
            dtr("Entrada1/Entry1") = vls(i + 2 * Me.x + Me.x)
            dtr("Salida1/Departure1") = vls(i + 2 * Me.x + 2 * Me.x)
            dtr("Entrada2/Entry2") = vls(i + 2 * Me.x + 3 * Me.x)
            dtr("Salida2/Departure2") = vls(i + 2 * Me.x + 4 * Me.x)
            dtr("Regular") = vls(i + 2 * Me.x + 5 * Me.x)
            dtr("Extra") = vls(i + 2 * Me.x + 6 * Me.x)
            dtr("Meal_Plty") = vls(i + 2 * Me.x + 7 * Me.x)
            dtt.Rows.Add(dtr)
            i = i + 1
         Next
         ' Binding the new table creates the grid columns in GetGridColumnName order, which fixes
         ' the indices 0 to 9 used by every calculation method.
         Me.dgvCalculateHrs.DataSource = dtt

         ' The bound column keeps the name Meal_Plty for lookups; only the visible header text
         ' changes.
         If Me.dgvCalculateHrs.Columns.Count > 9 Then Me.dgvCalculateHrs.Columns(9).HeaderText = "Meal Penalty"
         Me.dgvCalculateHrs.RowsDefaultCellStyle.BackColor = Color.White
         Me.dgvCalculateHrs.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue

         ' Dates are generated, not typed, so the column is made read-only on the table itself.
         dtt.Columns("Fecha/Date").ReadOnly = True

         ' Both weeks' regular, extra and meal totals are restored from slots 280 to 285, so the
         ' period sums rebuilt by a later edit or the save still count week two; the period, mode
         ' and half-time controls are then set from slots 289 to 291 using the codes
         ' SaveCalculatorData writes. A monthly card has them 31 later, at 311 to 322.
         Dim o As Integer = If(ct = 310, 31, 0)
         Me.txt1stRegular.Text = vls(280 + o)
         Me.txt1stExtra.Text = vls(281 + o)
         Me.txt1stMeal.Text = vls(282 + o)
         Me.txt2ndRegular.Text = vls(283 + o)
         Me.txt2ndExtra.Text = vls(284 + o)
         Me.txt2ndMeal.Text = vls(285 + o)
         If vls(289 + o) = "1" Then Me.rbWeekly.Checked = True
         If vls(289 + o) = "2" Then Me.rbBiweekly.Checked = True
         If vls(289 + o) = "3" Then Me.rbMonthly.Checked = True

         If vls(290 + o) = "1" Then Me.rdMinutes.Checked = True
         If vls(290 + o) = "2" Then Me.rdDecimal.Checked = True

         If vls(291 + o) = "1" Then Me.chkTime.Checked = True
      Catch ex As Exception
         Throw
      End Try
   End Sub
#End Region

#Region "Show only the dates to the user"
   ''' <summary>
   ''' Lists intDays dates counting backwards from dtDate, with every time cell empty: row 0 is
   ''' dtDate itself and row k is k days earlier, so a weekly grid ends six days before the chosen
   ''' date. Binding the new table drops any times already typed.
   ''' </summary>
   Private Sub FnShowDates(ByVal intDays As Integer, ByVal dtDate As Date)
      Try
         Dim dtt As DataTable = GetGridColumnName()
         Dim dtr As DataRow = Nothing
         For index As Integer = 0 To (intDays - 1)
            dtr = dtt.NewRow
            dtr("Fecha/Date") = dtDate.AddDays(-1 * index).ToString("MM/dd/yyyy")
            dtt.Rows.Add(dtr)
         Next
         Me.dgvCalculateHrs.DataSource = dtt

         If Me.dgvCalculateHrs.Columns.Count > 9 Then Me.dgvCalculateHrs.Columns(9).HeaderText = "Meal Penalty"
         Me.dgvCalculateHrs.RowsDefaultCellStyle.BackColor = Color.White
         Me.dgvCalculateHrs.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue

         dtt.Columns("Fecha/Date").ReadOnly = True
      Catch ex As Exception
         Throw
      End Try
   End Sub
#End Region

#Region "Create the DataTable"
   ''' <summary>
   ''' The column order here fixes the indices the whole form relies on: 0 date, odd 1/3/5 entries,
   ''' even 2/4/6 exits, 7 regular, 8 extra, 9 meal penalty. All columns are strings, and times are
   ''' parsed by hand.
   ''' </summary>
   Public Function GetGridColumnName() As DataTable
      Dim dtt As New DataTable
      Try
         dtt.Columns.Add(New DataColumn("Fecha/Date", GetType(String)))
         dtt.Columns.Add(New DataColumn("Entrada/Entry", GetType(String)))
         dtt.Columns.Add(New DataColumn("Salida/Departure", GetType(String)))
         dtt.Columns.Add(New DataColumn("Entrada1/Entry1", GetType(String)))
         dtt.Columns.Add(New DataColumn("Salida1/Departure1", GetType(String)))
         dtt.Columns.Add(New DataColumn("Entrada2/Entry2", GetType(String)))
         dtt.Columns.Add(New DataColumn("Salida2/Departure2", GetType(String)))
         dtt.Columns.Add(New DataColumn("Regular", GetType(String)))
         dtt.Columns.Add(New DataColumn("Extra", GetType(String)))
         dtt.Columns.Add(New DataColumn("Meal_Plty", GetType(String)))

      Catch ex As Exception

      End Try
      Return dtt
   End Function
#End Region

#End Region

#Region "Time Managment"

   ''' <summary>
   ''' Minutes-mode span between two "h:mm" clock times on a 12-hour reading: when the end is
   ''' earlier than the start, 12 hours are added. Example: "11:00" to "1:30" gives -9:30 + 12:00 =
   ''' 2:30, and "8:00" to "4:00" gives 8:00 rather than a negative span.
   ''' </summary>
   Private Shared Function CalculateTime(starttime As String, Endtime As String) As TimeSpan
      ' Left-padding to five characters makes the hour two digits ("8:30" becomes "08:30"), so the
      ' fixed Substring positions 0-1 and 3-4 hold hours and minutes; the appended ":00" is never
      ' read.
      starttime = starttime.PadLeft(5, "0")
      starttime = starttime & ":00"
      Endtime = Endtime.PadLeft(5, "0")
      Endtime = Endtime & ":00"

      Dim beginTime As New TimeSpan(Convert.ToInt32(starttime.Substring(0, 2)), Convert.ToInt32(starttime.Substring(3, 2)), 0)
      Dim endingTime As New TimeSpan(Convert.ToInt32(Endtime.Substring(0, 2)), Convert.ToInt32(Endtime.Substring(3, 2)), 0)

      If endingTime < beginTime Then
         Return (endingTime - beginTime).Add(New TimeSpan(12, 0, 0))
      End If

      ' Negating begin minus end equals end minus begin, the plain forward span when no wrap is
      ' needed.
      Return (beginTime - endingTime).Negate()
   End Function

   ''' <summary>
   ''' Decimal-mode span. Each value is "h:dd", where dd is a hundredths-of-an-hour figure, and the
   ''' same 12-hour wrap as CalculateTime applies. Example: "8:25" to "4:50" is 8:15 to 4:30, so
   ''' -3:45 + 12:00 = 8:15.
   ''' </summary>
   Private Shared Function CalculateDecimalTime(starttime As String, endtime As String) As TimeSpan
      Dim formateo As Func(Of String, TimeSpan) = Function(valor)
                                                      valor = valor.PadLeft(5, "0")
                                                      Dim txt() As String = valor.Split(":")
                                                      Dim horas As Integer = Convert.ToInt32(txt(0))
                                                      Dim minutos As Integer = Convert.ToInt32(txt(1))
                                                      Dim minres As Integer
                                                      ' The quarter values produced by
                                                      ' decimalCalculation's rounding map exactly (25 to
                                                      ' 15 minutes, 50 to 30, 75 to 45); any other
                                                      ' fraction is scaled by 0.6 and rounded, so 10
                                                      ' becomes 6 minutes.
                                                      Select Case minutos
                                                         Case 0
                                                            minres = 0
                                                         Case 25
                                                            minres = 15
                                                         Case 50
                                                            minres = 30
                                                         Case 75
                                                            minres = 45
                                                         Case Else
                                                            minres = CInt(minutos * 0.6)
                                                      End Select
                                                      Return New TimeSpan(horas, minres, 0)
                                                   End Function

      Dim inicio As TimeSpan = formateo(starttime)
      Dim fin As TimeSpan = formateo(endtime)

      If fin < inicio Then
         Return ((fin - inicio).Add(TimeSpan.FromHours(12)))
      Else
         Return fin - inicio

      End If

   End Function

#Region "Funcionlidad para el obtener el MealPenalty"
   ''' <summary>
   ''' Meal penalty for one row from its three shift pairs. A day of 6 hours or less earns none.
   ''' Otherwise one hour is charged unless shift one lasted 2 to 5 hours and was followed by a
   ''' break of at least 30 minutes. A second hour is added when the day passes 10 hours, shift two
   ''' had no qualifying break, and either the day passes 12 hours or shift one had none.
   ''' </summary>
   Private Function CalcularMealPenaltyFila(rowIndex As Integer) As TimeSpan
      Dim entrada As String = Convert.ToString(Me.dgvCalculateHrs.Rows(rowIndex).Cells(1).Value)
      Dim salida As String = Convert.ToString(Me.dgvCalculateHrs.Rows(rowIndex).Cells(2).Value)
      Dim entrada1 As String = Convert.ToString(Me.dgvCalculateHrs.Rows(rowIndex).Cells(3).Value)
      Dim salida1 As String = Convert.ToString(Me.dgvCalculateHrs.Rows(rowIndex).Cells(4).Value)
      Dim entrada2 As String = Convert.ToString(Me.dgvCalculateHrs.Rows(rowIndex).Cells(5).Value)
      Dim salida2 As String = Convert.ToString(Me.dgvCalculateHrs.Rows(rowIndex).Cells(6).Value)

      Dim t1 As TimeSpan = TimeSpan.Zero
      Dim t2 As TimeSpan = TimeSpan.Zero
      Dim t3 As TimeSpan = TimeSpan.Zero

      ' A pair with a missing entry or exit counts as zero, so a half-entered shift never raises
      ' the total.
      If entrada <> "" AndAlso salida <> "" Then
         If Me.rdDecimal.Checked Then
            t1 = CalculateDecimalTime(entrada, salida)
         Else
            t1 = CalculateTime(entrada, salida)
         End If
      End If

      If entrada1 <> "" AndAlso salida1 <> "" Then
         If Me.rdDecimal.Checked Then
            t2 = CalculateDecimalTime(entrada1, salida1)
         Else
            t2 = CalculateTime(entrada1, salida1)
         End If
      End If

      If entrada2 <> "" AndAlso salida2 <> "" Then
         If Me.rdDecimal.Checked Then
            t3 = CalculateDecimalTime(entrada2, salida2)
         Else
            t3 = CalculateTime(entrada2, salida2)
         End If
      End If

      ' Example in minutes mode: 7:00-12:00 and 12:30-6:00 gives 5:00 + 5:30 = 10:30, because the
      ' second pair wraps past noon.
      Dim total As TimeSpan = t1 + t2 + t3

      'Cualquier jornada inferior o igual a 6 horas no genera penalty
      If total <= TimeSpan.FromHours(6) Then
         Return TimeSpan.Zero
      End If

      Dim umbralMealBreak As TimeSpan
      umbralMealBreak = TimeSpan.FromMinutes(30)
      Dim hayMealBreakTurno1 As Boolean = False
      Dim hayMealBreakTurno2 As Boolean = False

      'verifica si hubo un descanso de al menos 30 minutos entre la salida del Turno1 (t1) y la entrada al Turno2 (t2) si la duracion de ese turno1 es por lo menos 2 horas Y menor o igual a 5 horas
      If salida <> "" AndAlso entrada1 <> "" Then
         ' The break is measured from one shift's exit to the next shift's entry, with the same
         ' 12-hour wrap as the shifts. In the example above the break is 12:00 to 12:30, 30
         ' minutes, and t1 is exactly 5 hours, so shift one qualifies.
         Dim mealBreak As TimeSpan = If(Me.rdDecimal.Checked, CalculateDecimalTime(salida, entrada1), CalculateTime(salida, entrada1))
         If mealBreak >= umbralMealBreak AndAlso t1 >= TimeSpan.FromHours(2) AndAlso t1 <= TimeSpan.FromHours(5) Then hayMealBreakTurno1 = True
      End If

      'verifica si hubo un descanso de al menos 30 minutos entre la salida del Turno2 (t2) y la entrada al Turno3 (t3)  si la duracion de ese turno2 es por lo menos 2 horas Y menor o igual a 5 horas
      If salida1 <> "" AndAlso entrada2 <> "" Then
         Dim mealBreak As TimeSpan = If(Me.rdDecimal.Checked, CalculateDecimalTime(salida1, entrada2), CalculateTime(salida1, entrada2))
         If mealBreak >= umbralMealBreak AndAlso t2 >= TimeSpan.FromHours(2) AndAlso t2 <= TimeSpan.FromHours(5) Then hayMealBreakTurno2 = True
      End If

      ' With that example no penalty results: shift one qualified, and 10:30 is under 12 hours, so
      ' the second-hour rule fails. A single 7-hour shift gets one hour, and 11 hours with no
      ' qualifying break in either gap gets two.
      Dim mealPenaltyExtra As TimeSpan = TimeSpan.Zero

      'Si no hubo break suficiente en turno1, genere un mealPenalty correspondiente
      If Not hayMealBreakTurno1 Then mealPenaltyExtra += TimeSpan.FromHours(1)

      'Si la jornada es mayor a 10 horas, Y (la duracion del total supera las 12 horas O no hubo break suficiente en turno1) y no hubo break suficiente en turno2, genere un mealPenalty correspondiente
      If total > TimeSpan.FromHours(10) AndAlso (total > TimeSpan.FromHours(12) OrElse Not hayMealBreakTurno1) AndAlso Not hayMealBreakTurno2 Then
         mealPenaltyExtra += TimeSpan.FromHours(1)
      End If

      Return mealPenaltyExtra
   End Function

#End Region

   ''' <summary>
   ''' Reads "h:mm" text with Val as whole hours, which may pass 24, and minutes; blank or colon-less
   ''' text gives zero.
   ''' </summary>
   Private Shared Function LeerHoras(texto As String) As TimeSpan
      If String.IsNullOrWhiteSpace(texto) Then Return TimeSpan.Zero
      Dim partes As String() = texto.Split(":"c)
      If partes.Length < 2 Then Return TimeSpan.Zero
      Return TimeSpan.FromHours(Val(partes(0))) + TimeSpan.FromMinutes(Val(partes(1)))
   End Function

   ''' <summary>
   ''' Clock difference from fromTime to toTime: when fromTime is later, 12 hours are taken off and
   ''' the sign is flipped. Example: 10:00 to 2:00 gives 8:00 - 12:00 = -4:00, negated to 4:00 and
   ''' returned as "04:00:00".
   ''' </summary>
   Private Shared Function fnTimeDiff(fromTime As TimeSpan, toTime As TimeSpan) As String
      Dim fdif As TimeSpan = fromTime - toTime
      If fromTime > toTime Then
         fdif = fdif.Subtract(New TimeSpan(12, 0, 0)).Negate()
      End If
      Return fdif.ToString
   End Function

#End Region

#Region "Weekly Calculation"
   ''' <summary>
   ''' Switching to biweekly lists 14 dates from the picker's date and drops any times already
   ''' typed.
   ''' </summary>
   Private Sub rbBiweekly_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbBiweekly.CheckedChanged
      If Me.rbBiweekly.Checked Then
         FnShowDates(14, Me.dtDate.Value)
      End If
   End Sub

   ''' <summary>
   ''' rbBiweekly_1 is hidden in the designer, but every calculation method treats it as another
   ''' biweekly switch with the same 14 rows.
   ''' </summary>
   Private Sub rbBiweekly_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbBiweekly_1.CheckedChanged
      If Me.rbBiweekly_1.Checked Then
         FnShowDates(14, Me.dtDate.Value)
      End If
   End Sub

   ''' <summary>
   ''' Switching to weekly lists seven dates from the picker's date, replacing the grid's table.
   ''' </summary>
   Private Sub rbWeekly_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbWeekly.CheckedChanged
      If Me.rbWeekly.Checked Then
         FnShowDates(7, Me.dtDate.Value)
      End If
   End Sub
#End Region

#Region "Monthly Calculation"
   ''' <summary>
   ''' Monthly lists 30 dates; minuteCalculation and decimalCalculation return early in this mode,
   ''' so monthly rows get no computed hours.
   ''' </summary>
   Private Sub rbMonthly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbMonthly.CheckedChanged
      If Me.rbMonthly.Checked Then
         FnShowDates(30, Me.dtDate.Value)
      End If
   End Sub
#End Region

#Region "Cell and Entries Calculation"
   ''' <summary>
   ''' Hooks the key filter to the text box the grid shows for editing, so the rules apply while
   ''' typing, before CellEndEdit sees the value.
   ''' </summary>
   Private Sub dgvCalculateHrs_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvCalculateHrs.EditingControlShowing
      AddHandler e.Control.KeyPress, AddressOf cell_KeyDown
   End Sub

   ''' <summary>
   ''' Drops any printable key that is not a digit or the mode's separator: ':' in minutes mode, '.'
   ''' in decimal mode. Control keys such as Backspace still pass.
   ''' </summary>
   Private Sub cell_KeyDown(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
      If Me.rdMinutes.Checked Then
         If (Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso Not e.KeyChar = ":"c) Then
            e.Handled = True
         End If
      Else
         If (Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso Not e.KeyChar = "."c) Then
            e.Handled = True
         End If
      End If
   End Sub

   ''' <summary>
   ''' Blanks five of the total boxes; week two extra and the three summary boxes are left as they
   ''' are.
   ''' </summary>
   Private Sub fnClear()
      Me.txt1stRegular.Text = Nothing
      Me.txt2ndRegular.Text = Nothing
      Me.txt1stMeal.Text = Nothing
      Me.txt2ndMeal.Text = Nothing
      Me.txt1stExtra.Text = Nothing
   End Sub

   ''' <summary>
   ''' Runs after each cell edit. A "0" in column 1 clears the whole row; otherwise the edited cell
   ''' is normalised and the row recomputed by the active mode's routine, then later rows of the
   ''' same week are rerun. Any exception, such as a parse failure on odd input, ends the handler
   ''' silently.
   ''' </summary>
   Private Sub dgvCalculateHrs_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCalculateHrs.CellEndEdit
      Try
         ' Only the six time columns trigger work; the date and the three result columns are
         ' ignored.
         If e.RowIndex < 0 OrElse e.ColumnIndex < 1 OrElse e.ColumnIndex > 6 Then Return
         'si es la columna de entrada (columna 1) y el valor es '0', limpiar la fila completa
         Dim cdr = Me.dgvCalculateHrs.Item(e.ColumnIndex, e.RowIndex)
         ' Clearing cells 1 to 9 also removes that row's results; the emptied row is then run from
         ' its first exit so the week boxes are summed again without it, and later rows are rerun
         ' because the week's regular total has changed.
         If e.ColumnIndex = 1 AndAlso Convert.ToString(cdr.Value) = "0" Then
            For lin As Integer = 1 To 9
               Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(lin).Value = Nothing
            Next
            If Me.rdMinutes.Checked Then minuteCalculation(sender, New DataGridViewCellEventArgs(2, e.RowIndex)) Else decimalCalculation(sender, New DataGridViewCellEventArgs(2, e.RowIndex))
            RecalcularFilasPosteriores(e.RowIndex)
            Exit Sub
         End If
         If Me.rdMinutes.Checked Then
            Call minuteCalculation(sender, e)
         Else
            Call decimalCalculation(sender, e)
         End If
         Dim sumIndex As Integer
         ' An entry column (odd index) is only normalised, since a row is totalled from an exit
         ' column, so the paired exit is run too when it already has a value. Example: editing
         ' column 3 reruns column 4.
         If e.ColumnIndex Mod 2 <> 0 Then
            sumIndex = e.ColumnIndex + 1
            If Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(sumIndex).Value) <> "" Then
               If Me.rdMinutes.Checked Then
                  Call minuteCalculation(sender, New DataGridViewCellEventArgs(sumIndex, e.RowIndex))
               Else
                  Call decimalCalculation(sender, New DataGridViewCellEventArgs(sumIndex, e.RowIndex))
               End If
            End If
         End If

         ' Later rows are rerun even after a plain exit edit, because each of them caps its
         ' regular hours against the week total that just changed.
         RecalcularFilasPosteriores(e.RowIndex)

      Catch ex As Exception
      End Try
   End Sub


   ''' <summary>
   ''' Reruns each later row of the edited row's week (up to row 6, or rows 7 to 13 for week two of
   ''' a biweekly grid) so its regular and extra split and the week totals are rebuilt. Monthly
   ''' grids are left alone.
   ''' </summary>
   Private Sub RecalcularFilasPosteriores(rowIndex As Integer)
      Dim endIndex As Integer
      If rbWeekly.Checked Then
         endIndex = 6
      ElseIf rbBiweekly.Checked OrElse rbBiweekly_1.Checked Then
         If rowIndex <= 6 Then
            endIndex = 6
         Else
            endIndex = 13
         End If
      Else
         Return
      End If

      For r As Integer = rowIndex + 1 To endIndex
         Dim sourceCol As Integer = 0
         ' The latest complete pair is picked only as a trigger: the calculation totals all three
         ' pairs of the row anyway. A row with no complete pair is skipped.
         If Convert.ToString(Me.dgvCalculateHrs.Rows(r).Cells(5).Value) <> "" AndAlso Convert.ToString(Me.dgvCalculateHrs.Rows(r).Cells(6).Value) <> "" Then
            sourceCol = 6
         ElseIf Convert.ToString(Me.dgvCalculateHrs.Rows(r).Cells(3).Value) <> "" AndAlso Convert.ToString(Me.dgvCalculateHrs.Rows(r).Cells(4).Value) <> "" Then
            sourceCol = 4
         ElseIf Convert.ToString(Me.dgvCalculateHrs.Rows(r).Cells(1).Value) <> "" AndAlso Convert.ToString(Me.dgvCalculateHrs.Rows(r).Cells(2).Value) <> "" Then
            sourceCol = 2
         End If

         If sourceCol > 0 Then
            Dim evt As New DataGridViewCellEventArgs(sourceCol, r)
            If Me.rdMinutes.Checked Then
               minuteCalculation(Me.dgvCalculateHrs, evt)
            Else
               decimalCalculation(Me.dgvCalculateHrs, evt)
            End If
         End If
      Next
   End Sub

   ''' <summary>
   ''' Decimal-mode pipeline for one cell. It checks the row against the period, turns typed digits
   ''' into "h:dd" quarter values, and then, from an exit column, totals the row, splits it into
   ''' regular and extra under the daily and weekly caps, adds the meal penalty and refreshes the
   ''' week and period boxes.
   ''' </summary>
   Private Sub decimalCalculation(sender As Object, e As DataGridViewCellEventArgs)

      'Si el cambio fue hecho en las horas extras, salir
      If e.ColumnIndex <= 0 OrElse e.ColumnIndex >= 7 Then Return

      'dependiendo del tipo de cálculo que se está haciendo, verificar que las filas sean correctas, y si no limpiar la celda
      If rbWeekly.Checked Then
         ' A row beyond the period's range has its cell wiped instead of computed: rows above 6 in
         ' weekly mode, above 13 in biweekly.
         If e.RowIndex < 0 OrElse e.RowIndex > 6 Then
            Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
            Exit Sub
         End If
      ElseIf rbBiweekly.Checked OrElse Me.rbBiweekly_1.Checked Then
         If e.RowIndex < 0 OrElse e.RowIndex > 13 Then
            Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
            Exit Sub
         End If
      ElseIf rbMonthly.Checked Then
         ' Monthly mode stops here, so typed values stay as typed and are never totalled.
         Return
      End If

      ' Text that already contains ':' skips normalisation and is used as typed. A dot, the
      ' separator the key filter allows here, marks hours and hundredths and is written in that
      ' "h:dd" form, so "8.5" becomes "8:50".
      Dim cdr As String = Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
      If cdr.Contains(".") Then
         cdr = Val(cdr).ToString("0.00", Globalization.CultureInfo.InvariantCulture).Replace(".", ":")
         Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = cdr
      End If

      If Not (cdr.Contains(":")) Then
         If Not String.IsNullOrEmpty(cdr) Then
            ' Digit-only input of up to four characters is read as hours followed by two minute
            ' digits; longer input is blanked.
            If cdr.Length > 4 Then
               Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
            Else
               Dim temp As Integer
               ' One or two digits are padded on the right to three, so "8" reads as 8:00 and "83"
               ' as 8:30. A four-digit value whose first two digits exceed 12 is blanked, which
               ' keeps times on a 12-hour clock.
               If cdr.Length < 3 Then
                  cdr = cdr.PadRight(3, "0")
               ElseIf cdr.Length = 4 Then
                  If Convert.ToInt32(cdr.Substring(0, 2)) > 12 Then
                     Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
                     Exit Sub
                  End If
               End If
               ' Inserting ':' two characters from the end splits hours from minutes, and the
               ' minutes are rounded to the nearest quarter, written in hundredths. Example: "815"
               ' has minutes 15, inside 7-22, so the cell becomes "8:25", which
               ' CalculateDecimalTime reads back as 8:15.
               Dim minutes As Integer = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").Last)
               If (minutes >= 0) AndAlso (minutes <= 6) Then
                  cdr = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").First).ToString + "00"
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = cdr.Insert(cdr.Length - 2, ":")
               ElseIf (minutes >= 7) AndAlso (minutes <= 22) Then
                  cdr = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").First).ToString + "25"
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = cdr.Insert(cdr.Length - 2, ":")
               ElseIf (minutes >= 23) AndAlso (minutes <= 37) Then
                  cdr = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").First).ToString + "50"
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = cdr.Insert(cdr.Length - 2, ":")
               ElseIf (minutes >= 38) AndAlso (minutes <= 52) Then
                  cdr = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").First).ToString + "75"
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = cdr.Insert(cdr.Length - 2, ":")
               ElseIf (minutes >= 53) AndAlso (minutes <= 60) Then
                  temp = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").First)
                  temp += 1
                  temp = If(temp = 13, 1, temp)
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = temp.ToString + ":00"
               Else
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
               End If
            End If
         End If
      End If

      'solo se calcula desde una columna de salida que tenga su columna de entrada
      If e.ColumnIndex Mod 2 <> 0 Then Exit Sub
      ' Totals are only computed from an exit column whose entry cell is not Nothing; edits in
      ' entry columns stop here after normalising.
      If Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value Is Nothing Then Exit Sub

      ' F (LeerHoras) reads "h:mm" text from cells and boxes, so empty cells add nothing to sums.
      ' FormateoDecimal writes whole hours, which may exceed 24, then minutes, so 41.5 hours
      ' becomes "41:30".
      Dim F As Func(Of String, TimeSpan) = AddressOf LeerHoras

      Dim FormateoDecimal As Func(Of TimeSpan, String) = Function(tiempo As TimeSpan) As String
                                                            Return CInt(Math.Floor(tiempo.TotalHours)).ToString.PadLeft(2, "0") & ":" & tiempo.Minutes.ToString.PadLeft(2, "0")
                                                         End Function

      ' All three pairs of the row are totalled, not just the edited one, so the result cells
      ' always reflect the whole day.
      Dim tiempoTotal As TimeSpan = TimeSpan.Zero
      'sumatoria de duración de las jornadas
      For Each columna In {1, 3, 5}
         Dim horaEntrada As String = Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(columna).Value)
         Dim horaSalida As String = Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(columna + 1).Value)

         If horaEntrada <> "" AndAlso horaSalida <> "" Then
            tiempoTotal += CalculateDecimalTime(horaEntrada, horaSalida)
         End If
      Next

      ' Regular hours stop at 8 a day and 40 a week; anything above either limit becomes extra.
      Dim umbralRegular As TimeSpan = TimeSpan.FromHours(8)
      Dim umbralSemanal As TimeSpan = TimeSpan.FromHours(40)

      'se calculan las horas regulares del día, y si hay horas extras
      Dim hrR As TimeSpan = If(tiempoTotal > umbralRegular, umbralRegular, tiempoTotal)
      Dim hrE As TimeSpan = tiempoTotal - hrR

      'se obtiene el total de horas regulares y se ajusta, sin pasar de 40 y contando las horas regulares ya incluidas
      Dim hrRTot As TimeSpan
      ' hrRTot is the current regular total of this row's week, minus what this row already
      ' contributes, so recalculating a row does not count it twice.
      If rbWeekly.Checked Then
         hrRTot = F(txt1stRegular.Text)
      Else
         If e.RowIndex <= 6 Then
            hrRTot = F(txt1stRegular.Text)
         Else
            hrRTot = F(txt2ndRegular.Text)
         End If
      End If
      Dim hrSemanalActual As TimeSpan = F(Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(7).Value))

      hrRTot = hrRTot - hrSemanalActual
      If hrRTot < TimeSpan.Zero Then
         hrRTot = TimeSpan.Zero
      End If

      ' Example: week box "36:00", this row's regular cell "06:00", 9 hours worked. hrRTot is
      ' 30:00, so 10:00 is still available; the daily 8:00 fits, giving regular 8:00 and extra
      ' 1:00. With the box at 40:00 and the row empty, nothing is available and all 9 hours are
      ' extra.
      Dim hrRDispon As TimeSpan = umbralSemanal - hrRTot
      If hrRDispon <= TimeSpan.Zero Then
         hrR = TimeSpan.Zero
      Else
         If hrR > hrRDispon Then hrR = hrRDispon
      End If

      ' Extra is recomputed after the weekly cap so hours moved out of regular are not lost.
      hrE = tiempoTotal - hrR

      Dim Meal_P As TimeSpan = CalcularMealPenaltyFila(e.RowIndex)

      'empiezo el update del las celdas.
      Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(7).Value = If(hrR = TimeSpan.Zero, Nothing, FormateoDecimal(hrR))
      ' Zero results are written as empty cells, which F later reads back as zero.
      Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(8).Value = If(hrE = TimeSpan.Zero, Nothing, FormateoDecimal(hrE))
      Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(9).Value = If(Meal_P = TimeSpan.Zero, Nothing, FormateoDecimal(Meal_P))

      Dim sumRegular As TimeSpan = TimeSpan.Zero
      Dim sumExtra As TimeSpan = TimeSpan.Zero
      Dim sumPenalty As TimeSpan = TimeSpan.Zero

      'Si el periodo de cálculo activo es semanal:
      If rbWeekly.Checked Then
         ' The week totals are rebuilt by summing the result cells of all seven rows rather than
         ' adjusting the old box values, so they stay consistent after any edit or rerun.
         For i As Integer = 0 To 6
            sumRegular += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(7).Value))
            sumExtra += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(8).Value))
            sumPenalty += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(9).Value))
         Next
         Me.txt1stRegular.Text = FormateoDecimal(sumRegular)
         Me.txt1stExtra.Text = FormateoDecimal(sumExtra)
         Me.txt1stMeal.Text = FormateoDecimal(sumPenalty)

         ' txtSimple repeats the regular total and txtHalfTime holds extra plus meal penalty; this
         ' calculation never sets txtDouble.
         Me.txtSimple.Text = FormateoDecimal(sumRegular)
         Me.txtHalfTime.Text = FormateoDecimal(sumExtra + sumPenalty)
      ElseIf rbBiweekly.Checked OrElse rbBiweekly_1.Checked Then
         'Si el periodo de cálculo activo es bisemanal:
         If e.RowIndex <= 6 Then
            For i As Integer = 0 To 6
               sumRegular += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(7).Value))
               sumExtra += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(8).Value))
               sumPenalty += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(9).Value))
            Next
            Me.txt1stRegular.Text = FormateoDecimal(sumRegular)
            Me.txt1stExtra.Text = FormateoDecimal(sumExtra)
            Me.txt1stMeal.Text = FormateoDecimal(sumPenalty)
         Else
            For i As Integer = 7 To 13
               sumRegular += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(7).Value))
               sumExtra += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(8).Value))
               sumPenalty += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(9).Value))
            Next
            Me.txt2ndRegular.Text = FormateoDecimal(sumRegular)
            Me.txt2ndExtra.Text = FormateoDecimal(sumExtra)
            Me.txt2ndMeal.Text = FormateoDecimal(sumPenalty)
         End If

         ' In biweekly mode only the edited week's boxes are rebuilt; the period summary then adds
         ' both weeks' boxes, read back through F.
         Dim sumTotalRegular As TimeSpan = F(Me.txt1stRegular.Text) + F(Me.txt2ndRegular.Text)
         Dim sumTotalExtra As TimeSpan = F(Me.txt1stExtra.Text) + F(Me.txt2ndExtra.Text)
         Dim sumTotalMealP As TimeSpan = F(Me.txt1stMeal.Text) + F(Me.txt2ndMeal.Text)

         Me.txtSimple.Text = FormateoDecimal(sumTotalRegular)
         Me.txtHalfTime.Text = FormateoDecimal(sumTotalExtra + sumTotalMealP)
      End If

      ' After the first calculation the mode and date are locked, so existing cells are not
      ' reinterpreted or relisted; btnClean re-enables the mode, and the date too when usi is
      ' False.
      Me.grpMode.Enabled = False
      Me.dtDate.Enabled = False
   End Sub

   ''' <summary>
   ''' Minutes-mode twin of decimalCalculation: same row checks, caps, meal penalty and totals, but
   ''' typed minutes are kept exact instead of rounded to quarters, and spans come from
   ''' CalculateTime.
   ''' </summary>
   Private Sub minuteCalculation(sender As Object, e As DataGridViewCellEventArgs)

      'Si el cambio fue hecho en las horas extras, salir
      If e.ColumnIndex <= 0 OrElse e.ColumnIndex >= 7 Then Return

      'dependiendo del tipo de cálculo que se está haciendo, verificar que las filas sean correctas, y si no limpiar la celda
      If rbWeekly.Checked Then
         If e.RowIndex < 0 OrElse e.RowIndex > 6 Then
            Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
            Exit Sub
         End If
      ElseIf rbBiweekly.Checked OrElse Me.rbBiweekly_1.Checked Then
         If e.RowIndex < 0 OrElse e.RowIndex > 13 Then
            Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
            Exit Sub
         End If
      ElseIf rbMonthly.Checked Then
         Return
      End If

      Dim cdr As String = Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

      If Not (cdr.Contains(":")) Then
         If Not String.IsNullOrEmpty(cdr) Then
            If cdr.Length > 4 Then
               Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
            Else
               If cdr.Length < 3 Then
                  cdr = cdr.PadRight(3, "0")
               ElseIf cdr.Length = 4 Then
                  If Convert.ToInt32(cdr.Substring(0, 2)) > 12 Then
                     Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
                     Exit Sub
                  End If
               End If
               Dim minutes As Integer = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").Last)
               ' Example: "930" becomes "9:30", "960" rolls to "10:00", and "975" is blanked
               ' because 75 is not a valid minute value.
               If minutes < 60 Then
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = cdr.Insert(cdr.Length - 2, ":")
               ElseIf minutes = 60 Then
                  Dim temp As Integer = Convert.ToInt32(cdr.Insert(cdr.Length - 2, ":").Split(":").First)
                  temp += 1
                  temp = If(temp = 13, 1, temp)
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = temp.ToString + ":00"
               Else
                  Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Nothing
               End If
            End If
         End If
      End If

      'solo se calcula desde una columna de salida que tenga su columna de entrada
      If e.ColumnIndex Mod 2 <> 0 Then Exit Sub
      If Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value Is Nothing Then Exit Sub

      Dim F As Func(Of String, TimeSpan) = Function(texto As String) As TimeSpan
                                              If String.IsNullOrWhiteSpace(texto) Then Return TimeSpan.Zero
                                              Dim partes As String() = texto.Split(":"c)
                                              If partes.Length < 2 Then Return TimeSpan.Zero
                                              Return TimeSpan.FromHours(Val(partes(0))) + TimeSpan.FromMinutes(Val(partes(1)))
                                           End Function

      Dim FormateoDecimal As Func(Of TimeSpan, String) = Function(tiempo As TimeSpan) As String
                                                            Return CInt(Math.Floor(tiempo.TotalHours)).ToString.PadLeft(2, "0") & ":" & tiempo.Minutes.ToString.PadLeft(2, "0")
                                                         End Function

      Dim tiempoTotal As TimeSpan = TimeSpan.Zero
      'sumatoria de duración de las jornadas
      For Each columna In {1, 3, 5}
         Dim horaEntrada As String = Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(columna).Value)
         Dim horaSalida As String = Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(columna + 1).Value)

         If horaEntrada <> "" AndAlso horaSalida <> "" Then
            tiempoTotal += CalculateTime(horaEntrada, horaSalida)
         End If
      Next

      Dim umbralRegular As TimeSpan = TimeSpan.FromHours(8)
      Dim umbralSemanal As TimeSpan = TimeSpan.FromHours(40)

      'se calculan las horas regulares del día, y si hay horas extras
      Dim hrR As TimeSpan = If(tiempoTotal > umbralRegular, umbralRegular, tiempoTotal)
      Dim hrE As TimeSpan = tiempoTotal - hrR

      'se obtiene el total de horas regulares y se ajusta, sin pasar de 40 y contando las horas regulares ya incluidas
      Dim hrRTot As TimeSpan
      If rbWeekly.Checked Then
         hrRTot = F(txt1stRegular.Text)
      Else
         If e.RowIndex <= 6 Then
            hrRTot = F(txt1stRegular.Text)
         Else
            hrRTot = F(txt2ndRegular.Text)
         End If
      End If
      Dim hrSemanalActual As TimeSpan = F(Convert.ToString(Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(7).Value))

      hrRTot = hrRTot - hrSemanalActual
      If hrRTot < TimeSpan.Zero Then
         hrRTot = TimeSpan.Zero
      End If

      Dim hrRDispon As TimeSpan = umbralSemanal - hrRTot
      If hrRDispon <= TimeSpan.Zero Then
         hrR = TimeSpan.Zero
      Else
         If hrR > hrRDispon Then hrR = hrRDispon
      End If

      hrE = tiempoTotal - hrR

      Dim Meal_P As TimeSpan = CalcularMealPenaltyFila(e.RowIndex)

      'empiezo el update del las celdas.
      Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(7).Value = If(hrR = TimeSpan.Zero, Nothing, FormateoDecimal(hrR))
      Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(8).Value = If(hrE = TimeSpan.Zero, Nothing, FormateoDecimal(hrE))
      Me.dgvCalculateHrs.Rows(e.RowIndex).Cells(9).Value = If(Meal_P = TimeSpan.Zero, Nothing, FormateoDecimal(Meal_P))

      Dim sumRegular As TimeSpan = TimeSpan.Zero
      Dim sumExtra As TimeSpan = TimeSpan.Zero
      Dim sumPenalty As TimeSpan = TimeSpan.Zero

      'Si el periodo de cálculo activo es semanal:
      If rbWeekly.Checked Then
         For i As Integer = 0 To 6
            sumRegular += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(7).Value))
            sumExtra += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(8).Value))
            sumPenalty += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(9).Value))
         Next
         Me.txt1stRegular.Text = FormateoDecimal(sumRegular)
         Me.txt1stExtra.Text = FormateoDecimal(sumExtra)
         Me.txt1stMeal.Text = FormateoDecimal(sumPenalty)

         Me.txtSimple.Text = FormateoDecimal(sumRegular)
         Me.txtHalfTime.Text = FormateoDecimal(sumExtra + sumPenalty)
      ElseIf rbBiweekly.Checked OrElse Me.rbBiweekly_1.Checked Then
         'Si el periodo de cálculo activo es bisemanal:
         If e.RowIndex <= 6 Then
            For i As Integer = 0 To 6
               sumRegular += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(7).Value))
               sumExtra += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(8).Value))
               sumPenalty += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(9).Value))
            Next
            Me.txt1stRegular.Text = FormateoDecimal(sumRegular)
            Me.txt1stExtra.Text = FormateoDecimal(sumExtra)
            Me.txt1stMeal.Text = FormateoDecimal(sumPenalty)
         Else
            For i As Integer = 7 To 13
               sumRegular += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(7).Value))
               sumExtra += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(8).Value))
               sumPenalty += F(Convert.ToString(Me.dgvCalculateHrs.Rows(i).Cells(9).Value))
            Next
            Me.txt2ndRegular.Text = FormateoDecimal(sumRegular)
            Me.txt2ndExtra.Text = FormateoDecimal(sumExtra)
            Me.txt2ndMeal.Text = FormateoDecimal(sumPenalty)
         End If

         Dim sumTotalRegular As TimeSpan = F(Me.txt1stRegular.Text) + F(Me.txt2ndRegular.Text)
         Dim sumTotalExtra As TimeSpan = F(Me.txt1stExtra.Text) + F(Me.txt2ndExtra.Text)
         Dim sumTotalMealP As TimeSpan = F(Me.txt1stMeal.Text) + F(Me.txt2ndMeal.Text)

         Me.txtSimple.Text = FormateoDecimal(sumTotalRegular)
         Me.txtHalfTime.Text = FormateoDecimal(sumTotalExtra + sumTotalMealP)
      End If

      ' Same lock as in decimal mode, so the two modes cannot be mixed within one grid.
      Me.grpMode.Enabled = False
      Me.dtDate.Enabled = False
   End Sub
#End Region

#Region "Buttons"

   ''' <summary>
   ''' Resets the grid to empty dates for the current period length x, then reruns Load and blanks
   ''' every total box. Load runs before the boxes are blanked, so anything it restores from vls is
   ''' cleared on screen at once; vls itself is not changed.
   ''' </summary>
   Private Sub btnClean_Click(sender As Object, e As System.EventArgs) Handles btnClean.Click
      Me.grpMode.Enabled = True

      ' With a caller date the grid is relisted from Feci and the picker stays locked.
      If usi = False Then
         Me.dtDate.Enabled = True
         Me.dtDate.Value = Date.Now
         FnShowDates(x, Date.Now)
      Else
         Me.dtDate.Value = CDate(Feci)
         Me.dtDate.Enabled = False
         FnShowDates(x, CDate(Feci))
      End If
      Me.CalculateHoursDay_Load(Nothing, Nothing)
      Me.txt1stRegular.Text = ""
      Me.txt2ndRegular.Text = ""
      Me.txt1stExtra.Text = ""
      Me.txt2ndExtra.Text = ""
      Me.txt1stMeal.Text = ""
      Me.txt2ndMeal.Text = ""
      Me.txtSimple.Text = ""
      Me.txtDouble.Text = ""
      Me.txtHalfTime.Text = ""
   End Sub

   ''' <summary>
   ''' Leaving the date picker relists the chosen period's dates from the new date and discards
   ''' typed times; a monthly grid is not relisted here. The first entry cell is then selected for
   ''' typing.
   ''' </summary>
   Private Sub dtDate_Leave(sender As Object, e As System.EventArgs) Handles dtDate.Leave
      If Me.rbBiweekly.Checked Then
         FnShowDates(14, Me.dtDate.Value)
      Else
         If Me.rbBiweekly_1.Checked Then
            FnShowDates(14, Me.dtDate.Value)
         Else
            If Me.rbWeekly.Checked Then
               FnShowDates(7, Me.dtDate.Value)
            End If
         End If
      End If

      Me.dgvCalculateHrs.CurrentCell = Me.dgvCalculateHrs.Rows(0).Cells(1)
      Me.dgvCalculateHrs.CurrentCell.Selected = True

   End Sub

   Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click
      ImprimirCalculadorPDF()
   End Sub

   ''' <summary>
   ''' Results go into vls and the Return* fields before the form closes; the buttons take off the
   ''' FormClosing guard, which cancels every other close.
   ''' </summary>
   Private Sub btnAccept_Click(sender As Object, e As System.EventArgs) Handles btnAccept.Click
      SaveCalculatorData()
      RemoveHandler Me.FormClosing, AddressOf CalculateHoursDay_FormClosing : Me.Close() : Me.Dispose()
   End Sub

   ''' <summary>
   ''' Leaves without touching vls, so an earlier accepted session stays available to SetDataToGrid.
   ''' </summary>
   Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click
      RemoveHandler Me.FormClosing, AddressOf CalculateHoursDay_FormClosing : Me.Close() : Me.Dispose()
   End Sub

#End Region

#Region "Recover and Save the Data on Print Button or Clear"
   ''' <summary>
   ''' These untyped functions return the strings set by SaveCalculatorData, or Nothing if it never
   ''' ran.
   ''' </summary>
   Public Function ReturnSenc()
      Return Me.Senc
   End Function
   Public Function ReturnDobl()
      Return Me.Dobl
   End Function
   Public Function ReturnTMed()
      Return Me.TMed
   End Function
   Public Function ReturnMeal()
      Return Me.Meal
   End Function
   'Save the Data of Calculator in the Var. to return
   'modificacion a la funcion para aumentar la precision de los calculos de los horas extras y meal penalty
   Private Sub SaveCalculatorData()
      ' row and col walk the grid column by column while idx advances through vls from 1.
      Dim row As Integer = 0
      Dim idx As Integer = 1
      Dim col As Integer = 0
      Me.Senc = Me.txtSimple.Text
      Me.Dobl = Me.txtDouble.Text

      Dim extraSum As TimeSpan = TimeSpan.Zero
      Dim mealSum As TimeSpan = TimeSpan.Zero

      ' The week one and week two extra and meal boxes are read by LeerHoras, as whole hours,
      ' which may pass 24, and minutes, and summed; blank boxes are skipped.
      If Me.txt1stExtra.Text <> "" Then extraSum += LeerHoras(Me.txt1stExtra.Text)
      If Me.txt2ndExtra.Text <> "" Then extraSum += LeerHoras(Me.txt2ndExtra.Text)
      If Me.txt1stMeal.Text <> "" Then mealSum += LeerHoras(Me.txt1stMeal.Text)
      If Me.txt2ndMeal.Text <> "" Then mealSum += LeerHoras(Me.txt2ndMeal.Text)

      ' Sums are written as zero-padded whole hours and minutes, with an empty string for zero,
      ' the same shape the calculation writes into the boxes.
      Me.TMed = If(extraSum = TimeSpan.Zero, "", CInt(Math.Floor(extraSum.TotalHours)).ToString("00") & ":" & extraSum.Minutes.ToString("00"))
      Me.Meal = If(mealSum = TimeSpan.Zero, "", CInt(Math.Floor(mealSum.TotalHours)).ToString("00") & ":" & mealSum.Minutes.ToString("00"))

      '--Deleting the Global Variables
      For i = 0 To UBound(vls)
         ' Every vls slot is blanked first, so nothing from an earlier save survives outside the
         ' cells and slots written below.
         vls(i) = ""
      Next

      ' This flag makes SetDataToGrid call FillGrid the next time the form opens.
      vls(0) = "1"
      Do
         vls(idx) = Me.dgvCalculateHrs.Rows(row).Cells(col).Value.ToString()
         idx = idx + 1
         row = row + 1
         ' When row passes the last period row it wraps to 0 and col moves on, giving the index 1
         ' + row + col*x that FillGrid reads. Example: weekly, idx 1 to 7 hold the dates and idx 8
         ' holds row 0's first entry.
         If (row + 1) > x Then
            row = 0
            col = col + 1
         End If

         ' Copying stops once idx passes ct; weekly, 70 cells cover columns 0 to 9 of the seven
         ' rows.
         If idx > ct Then Exit Do
      Loop

      ' Fixed slots after the grid block: 280-285 week totals, 286-288 summary boxes read back by
      ' Load, then period, mode and half-time flags in 289-291; a monthly card's cells reach 310,
      ' so its slots are 31 later, at 311-322.
      Dim o As Integer = If(ct = 310, 31, 0)
      vls(280 + o) = Me.txt1stRegular.Text
      vls(281 + o) = Me.txt1stExtra.Text
      vls(282 + o) = Me.txt1stMeal.Text
      vls(283 + o) = Me.txt2ndRegular.Text
      vls(284 + o) = Me.txt2ndExtra.Text
      vls(285 + o) = Me.txt2ndMeal.Text
      vls(286 + o) = Me.txtSimple.Text
      vls(287 + o) = Me.txtDouble.Text
      vls(288 + o) = Me.txtHalfTime.Text

      ' Codes match FillGrid: 1 weekly, 2 biweekly, 3 monthly; for the mode, 1 minutes and 2
      ' decimal.
      If Me.rbWeekly.Checked Then vls(289 + o) = "1"
      If Me.rbBiweekly.Checked Then vls(289 + o) = "2"
      If Me.rbMonthly.Checked Then vls(289 + o) = "3"

      If Me.rdMinutes.Checked Then vls(290 + o) = "1"
      If Me.rdDecimal.Checked Then vls(290 + o) = "2"

      vls(291 + o) = ""
      If Me.chkTime.Checked Then vls(291 + o) = "1"

   End Sub
#End Region

#Region "Print"
   ''' <summary>
   ''' Prepares the hidden UltraGrid1 for a grid-based report: band caption and row look, a
   ''' read-only row-select override, and reportTable rebuilt with the same ten column names as
   ''' GetGridColumnName, each column 102 wide. No rows are added here.
   ''' </summary>
   Private Sub SetColumnsForRep()
      Me.UltraGrid1.DataSource = Nothing

      With Me.UltraGrid1.DisplayLayout
         With .Bands(0)
            .HeaderVisible = True
            .Header.Caption = "DATA DEL CALCULADOR"
            .Header.Appearance.BackColor = Color.CornflowerBlue
            .Header.Appearance.ForeColor = Color.White
         End With

         .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
         .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
         .Override.CellClickAction = CellClickAction.RowSelect

         .Override.RowAppearance.BackColor = Color.WhiteSmoke
         .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)

         .Override.CellAppearance.TextHAlign = HAlign.Right

         .Override.SelectedRowAppearance.BackColor = Color.Beige
         .Override.SelectedRowAppearance.ForeColor = Color.Black
         .Override.DefaultRowHeight = 20
         .Override.CellAppearance.FontData.SizeInPoints = 9
      End With

      Me.reportTable.Columns.Clear()
      Me.reportTable.Rows.Clear()

      Me.UltraGrid1.DataSource = Me.reportTable
      Me.UltraGrid1.DataBind()
      Me.UltraGrid1.Layouts.Clear()

      Dim columnaInforme As New DataColumn

      columnaInforme = New DataColumn("Fecha/Date", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Entrada/Entry", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Salida/Departure", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Entrada1/Entry1", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Salida1/Departure1", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Entrada2/Entry2", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Salida2/Departure2", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Regular", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Extra", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = New DataColumn("Meal_Plty", GetType(String))
      Me.reportTable.Columns.Add(columnaInforme)
      columnaInforme = Nothing

      Me.UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

      With Me.UltraGrid1.DisplayLayout.Bands(0)

         With .Columns(0)
            .CellAppearance.TextHAlign = HAlign.Center
            .Width = 102
         End With

         .Columns(1).Width = 102
         .Columns(2).Width = 102
         .Columns(3).Width = 102
         .Columns(4).Width = 102
         .Columns(5).Width = 102
         .Columns(6).Width = 102
         .Columns(7).Width = 102
         .Columns(8).Width = 102
         .Columns(9).Width = 102

      End With

   End Sub

#End Region

#Region "Report Generation"
   ''' <summary>
   ''' Builds CalculadorHoras.pdf from the grid and total boxes and opens it with the viewer
   ''' executable under AppDir. Headings use PrintText2 and data rows PrintText; the horizontal
   ''' positions 20 to 495 are shared by the heading row and every data row, so values sit under
   ''' their headings.
   ''' </summary>
   Private Sub ImprimirCalculadorPDF()
      'Print
      FileToOpen = "NoBorrar.pdf"
      ' The template is unpacked before anything is drawn; when answer is 255 afterwards, the
      ' FaltaArchivoPDF message is shown and no report is made.
      UnzipFile(AppDir & "CalmeNex\ImpEsp.dll", FileToOpen)
      FileToSave = AppDir & "VelvaRa\" & FileToOpen
      If answer = 255 Then
         MsgId = "FaltaArchivoPDF"
         ErrMsgDialog.ShowDialog()
         Exit Sub
      End If

      Dim NomRep As String
      NomRep = AppDir & "VelvaRa\CalculadorHoras.pdf"

      PTy = 1
      MargL = 0
      MargR = 0
      MargT = 0
      MargB = 0

      With Imprimir
         .InitializePDFControl()
         cux = 20
         cuy = 20
         b = Trim(FilesDef.SysDatos.sNombrePat)
         .PrintText2()

         cux = 20
         cuy = 35
         b = "CALCULADOR DE HORAS"
         .PrintText2()

         cuy = 58
         cux = 20
         b = "Fecha"
         .PrintText2()

         cux = 75
         b = "Entrada"
         .PrintText2()

         cux = 125
         b = "Salida"
         .PrintText2()

         cux = 175
         b = "Entrada1"
         .PrintText2()

         cux = 230
         b = "Salida1"
         .PrintText2()

         cux = 280
         b = "Entrada2"
         .PrintText2()

         cux = 335
         b = "Salida2"
         .PrintText2()

         cux = 390
         b = "Regular"
         .PrintText2()

         cux = 445
         b = "Extra"
         .PrintText2()

         cux = 495
         b = "Meal Penalty"
         .PrintText2()
         ' A rule of 180 dashes separates the heading row from the data rows, which start further
         ' down.
         cuy = 68
         cux = 20
         b = New String("-", 180) 'saca 180 guiones en la tercera linea
         .PrintText()

         cuy = 82
         For index As Integer = 0 To (Me.dgvCalculateHrs.Rows.Count - 1)

            ' A row whose six time cells are all blank is skipped: FilaVacia turns True as soon as
            ' one cell has text, so True means the row has data. The vertical position only
            ' advances for printed rows, so skipped days leave no gap.
            If (Me.dgvCalculateHrs.Rows(index).IsNewRow <> True) Then
               Dim FilaVacia As Boolean = False 'Para revisar si la fila esta vacia
               For indx As Integer = 1 To 6
                  If Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(indx).Value) <> "" Then
                     FilaVacia = True
                     Exit For
                  End If
               Next
               If Not FilaVacia Then Continue For
               cux = 20
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(0).Value)
               .PrintText()

               cux = 75
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(1).Value)
               .PrintText()

               cux = 125
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(2).Value)
               .PrintText()

               cux = 175
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(3).Value)
               .PrintText()

               cux = 230
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(4).Value)
               .PrintText()

               cux = 280
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(5).Value)
               .PrintText()

               cux = 335
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(6).Value)
               .PrintText()

               cux = 390
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(7).Value)
               .PrintText()

               cux = 445
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(8).Value)
               .PrintText()

               cux = 495
               b = Convert.ToString(Me.dgvCalculateHrs.Rows(index).Cells(9).Value)
               .PrintText()

               cuy += 14

            End If
         Next

         ' After the last row come a small gap, a second rule, then the summary lines in steps of
         ' 18.
         cuy += 8 'Espacio para separar las filas anteriores del resumen.
         cux = 20
         b = New String("-", 180) 'saca 180 guiones en la tercera linea
         .PrintText()

         'Resumen
         cuy += 18
         cux = 20
         b = "Horas Sencillas: " & Me.txtSimple.Text
         .PrintText2()

         cux = 190
         b = "Dobles: " & Me.txtDouble.Text
         .PrintText2()

         cux = 330
         b = "Tiempo 1/2: " & Me.txtHalfTime.Text
         .PrintText2()

         cuy += 18
         cux = 20
         b = "Regular: " & Me.txt1stRegular.Text
         .PrintText()

         cux = 190
         b = "Extra: " & Me.txt1stExtra.Text
         .PrintText()

         cux = 330
         b = "Meal Penalty: " & Me.txt1stMeal.Text
         .PrintText()

         ' Week one totals are always printed; the week two line is added only in biweekly mode.
         If Me.rbBiweekly.Checked OrElse Me.rbBiweekly_1.Checked Then
            cuy += 14
            cux = 20
            b = "2da Semana Regular: " & Me.txt2ndRegular.Text
            .PrintText()

            cux = 190
            b = "Extra: " & Me.txt2ndExtra.Text
            .PrintText()

            cux = 330
            b = "Meal Penalty: " & Me.txt2ndMeal.Text
            .PrintText()
         End If

         Try
            ' An existing report is deleted before saving so the new file replaces it; if deleting
            ' or saving fails, the message is shown and the method returns before the document is
            ' closed or the viewer started.
            If File.Exists(NomRep) Then File.Delete(NomRep)
            .PdfPrinter.Document.Save(NomRep)
         Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
         End Try

         .PdfPrinter.CloseDocument()
         .PdfPrinter = Nothing

      End With

      ' The path is wrapped in quotes so a folder with spaces reaches the viewer as one argument.
      Dim Pr As New ProcessStartInfo(AppDir & "SumatraPDF.exe", Chr(34) & NomRep & Chr(34))
      Pr.UseShellExecute = True
      If File.Exists(AppDir & "SumatraPDF.exe") Then Process.Start(Pr)

   End Sub

   ''' <summary>
   ''' Sets up UltraGrid1's print preview: full zoom, landscape with 40-unit margins, a dialog
   ''' covering the desktop working area, one page wide, the header and document name from valor,
   ''' and a page-number footer.
   ''' </summary>
   Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
      ' Set the default zoom to 100%.
      e.PrintPreviewSettings.Zoom = 1.0

      With e.PrintDocument
         ' Set the document to landscape
         .DefaultPageSettings.Landscape = True
         .DefaultPageSettings.Margins.Top = 40
         .DefaultPageSettings.Margins.Left = 40
         .DefaultPageSettings.Margins.Right = 40
         .DefaultPageSettings.Margins.Bottom = 40
      End With

      With e.PrintPreviewSettings
         ' Set the location that the print preview dialog box 
         ' will be displayed.
         ' This should be set in the InitializePrintPreview event 
         ' handler. Setting it before the event is fired will have 
         ' no effect.
         .DialogLeft = SystemInformation.WorkingArea.X
         .DialogTop = SystemInformation.WorkingArea.Y
         .DialogWidth = SystemInformation.WorkingArea.Width
         .DialogHeight = SystemInformation.WorkingArea.Height
      End With

      With e.DefaultLogicalPageLayoutInfo
         .FitWidthToPages = 1

         ' Set the header text.
         .PageHeader = valor
         .PageHeaderHeight = 25
         .PageHeaderAppearance.FontData.SizeInPoints = 14
         .PageHeaderAppearance.TextHAlign = HAlign.Center
         .PageFooter = "Página <#>."
         .PageFooterHeight = 40
         .PageFooterAppearance.TextHAlign = HAlign.Right
         .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
         .PageFooterBorderStyle = UIElementBorderStyle.Solid
         .PageHeaderAppearance.BackColor = Color.Transparent
         .PageHeaderAppearance.BackColor2 = Color.Transparent
         .ClippingOverride = ClippingOverride.Yes
      End With

      e.PrintDocument.DocumentName = valor


   End Sub
#End Region

End Class
