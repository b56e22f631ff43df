Imports MySqlConnector
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Gnostice.PDFOne
Imports Infragistics.Win
''' <summary>
''' Builds a table of hours per employee for a chosen month range. Month radio buttons or the
''' Procesar button call ProcessBusquedaHoras, which sets the dates in SetFechaCobertura. It then
''' calls BuscarPorMes and ShowVacEnf once per employee, so each employee adds one row to dataTable,
''' which is bound to UltraGrid1. The grid is the source for the code list search, the PDF printout
''' and the Excel export. Most shared state is held in module-level globals such as FlagStart,
''' answer, b, valCal1..valCal10 and Nbre, which are set by one method and read by the next.
''' </summary>
Public Class EmpleadosMostrarHoras

    ''' <summary>
    ''' Each query opens its own connection from this string and closes it when done.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' One reader field is reused by every query in the class. Each method closes it before the
    ''' next query assigns it again.
    ''' </summary>
    Private rd As MySqlDataReader
    ''' <summary>
    ''' The only data source for UltraGrid1. Rows are added here by ShowVacEnf, and columns are
    ''' rebuilt by SetGridHoras.
    ''' </summary>
    Private dataTable As New DataTable("Horas Trabajadas por Empleados")
    ''' <summary>
    ''' Start month and day code, such as "0101". SetFechaCobertura appends it to the year to form
    ''' Fech1.
    ''' </summary>
    Private Mco As String
    ''' <summary>
    ''' End month and day code, such as "0131". SetFechaCobertura appends it to a year to form
    ''' Fech2.
    ''' </summary>
    Private Mte As String
    ''' <summary>
    ''' The list entry that matches the text typed so far in tbCodigo. It is empty when nothing
    ''' matches, and Enter or Tab only jumps to a row when it is not empty.
    ''' </summary>
    Private cog As String
    ''' <summary>
    ''' Busy flag and stop flag. It is True while a search runs, which blocks a second search from
    ''' re-entrant events during Application.DoEvents. The Detener button sets it to False to stop
    ''' the employee loop.
    ''' </summary>
    Private wk As Boolean
    Private r As Integer
    ''' <summary>
    ''' Height of one line in lbCodigos, measured by ResizelbDepList. FillLbCodigos uses it to size
    ''' the list.
    ''' </summary>
    Private lh As Long
    ''' <summary>
    ''' Folder the Excel file was written to. It is shown to the user through b in the final
    ''' message.
    ''' </summary>
    Private Fder As String
    ''' <summary>
    ''' Late-bound Excel application, created with CreateObject so the Excel calls are resolved at
    ''' run time.
    ''' </summary>
    Private oExcel As Object
    Private oBook As Microsoft.Office.Interop.Excel.Workbook
    Private oSheet As Microsoft.Office.Interop.Excel.Worksheet

    Private Sub MostrarHorasEmp_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ' The designer leaves ReSize1 disabled, so control scaling only starts once the window
        ' handle exists.
        ReSize1.Enabled = True  ' can be called at instantiation 
    End Sub
    ''' <summary>
    ''' Runs every time the form is activated, not just once. It rebuilds the grid columns, clears
    ''' dataTable and refills the code list, so any results shown are cleared when the user returns
    ''' to this window.
    ''' </summary>
    Private Sub MostrarHorasEmp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' FlagStart makes the rbP click, ComboBox and month handlers return early while the form
        ' is set up. It is cleared again at the end of this handler and of ProcessBusquedaHoras.
        FlagStart = True
        UseForm = "MostrarHorasEmp"

        ' A saved value of 0 means no choice was stored yet, so it defaults to 2, which checks
        ' rbP2 (active staff only).
        If FilesDef.Compdata.MosActInac = 0 Then
            FilesDef.Compdata.MosActInac = 2
        End If
        If FilesDef.Compdata.MosActInac = 1 Then rbP1.Checked = True
        If FilesDef.Compdata.MosActInac = 2 Then rbP2.Checked = True
        If FilesDef.Compdata.MosActInac = 3 Then rbP3.Checked = True

        ProgressBar1.Visible = False
        Label8.Visible = False
        ub4.Visible = False
        ub5.Visible = False
        ' Must run before any search: it sets AnoInUse and the year list that SetFechaCobertura
        ' and Fech1 use.
        GetAnoMasReciente()
        SetGridHoras()
        FillLbCodigos()
        Me.Text = FilesDef.SysDatos.sNombrePat
        Cursor = Cursors.Default
        Me.Focus()
        FlagStart = False

    End Sub

    Private Sub MostrarHorasEmp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ub2 (Detener) is placed exactly over ub3 (Procesar). ProcessBusquedaHoras shows one and
        ' hides the other, so Stop appears where Process was while a search runs.
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        ub2.Location = ub3.Location
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Incremental search in the code list. Each key release selects the first list entry whose
    ''' leading characters equal the typed text. Enter or Tab then jumps the grid to that entry.
    ''' </summary>
    Private Sub tbCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbCodigo.KeyUp
        ' An empty box leaves the previous match and selection as they are.
        If tbCodigo.Text = "" Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ' Only a confirmed match moves the grid. With no match, Enter or Tab just clears the
            ' list selection.
            If cog <> "" Then
                CodigoEnUso = cog
                tbCodigo.Text = cog
                r = lbCodigos.SelectedIndex
                SetCodigoToShow()
            Else
                lbCodigos.SelectedIndex = -1
            End If
            Exit Sub
        End If

        If lbCodigos.Items.Count > 0 Then lbCodigos.SetSelected(0, False)

        ' valx is the typed length, used as the prefix length. For example, typing "GA" compares
        ' the first 2 characters of each entry. tbCodigo forces upper case and Mid compares
        ' exactly, so list entries must match in upper case.
        valx = Len(tbCodigo.Text)
        Dim f As Long
        If lbCodigos.Items.Count - 1 > -1 Then
            f = lbCodigos.Items.Count - 1
            i = 0
            While i <= f
                lbCodigos.SetSelected(i, False)
                c = lbCodigos.Items(i).ToString
                If Mid(c, 1, valx) = tbCodigo.Text Then
                    lbCodigos.SetSelected(i, True)
                    cog = c
                    Exit While
                End If
                i = i + 1
            End While
            ' If the loop ran past the last entry, i is f + 1, meaning no entry matched, so cog is
            ' cleared.
            If i > f Then
                cog = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the box toggles the list. Opening it also clears the typed text so a new search
    ''' starts.
    ''' </summary>
    Private Sub tbCodigo_Click(sender As Object, e As EventArgs) Handles tbCodigo.Click
        If lbCodigos.Visible Then
            lbCodigos.Visible = False
        Else
            lbCodigos.Visible = True
            tbCodigo.Text = ""
        End If
    End Sub

    Private Sub tbCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbCodigo.KeyPress
        lbCodigos.Visible = True
    End Sub

    Private Sub lbCodigos_Click(sender As Object, e As EventArgs) Handles lbCodigos.Click
        SetCodigoToShow()
    End Sub
    ''' <summary>
    ''' Fills lbCodigos with the active employee codes for rbP1 or rbP2 and the inactive codes for
    ''' rbP1 or rbP3, the same lists and order ProcessBusquedaHoras adds grid rows in. The list is
    ''' then sized to fit its items.
    ''' </summary>
    Private Sub FillLbCodigos()

        lbCodigos.Items.Clear()
        ' TotEmpActive is used as the count here, while ProcessBusquedaHoras loops over
        ' ConActiveList.Count.
        Dim elem As Long = TotEmpActive - 1
        If rbP1.Checked Or rbP2.Checked Then
            For i = 0 To elem
                lbCodigos.Items.Add(ConActiveList(i))
            Next
        End If
        If rbP1.Checked Or rbP3.Checked Then
            Dim p As Long = TotEmpInactive - 1
            For i = 0 To p
                lbCodigos.Items.Add(ConInactiveList(i))
            Next
        End If
        ' Height is the item count times one measured line height, plus 10, capped at 700. For
        ' example, 12 items at lh = 13 gives 166. A single item gets a fixed 26.
        If lbCodigos.Items.Count - 1 > -1 Then
            b = lbCodigos.Items(0).ToString
            ResizelbDepList(b)
            b = lbCodigos.Items.Count
            If b = 1 Then
                lbCodigos.Height = 26
            Else
                lbCodigos.Height = b * lh + 10
            End If
            If lbCodigos.Height > 700 Then lbCodigos.Height = 700
        End If
    End Sub
    ''' <summary>
    ''' Measures the height of the given text in the list's font on a throwaway 1x1 bitmap, since no
    ''' on-screen Graphics is needed. The result is stored in lh and also returned.
    ''' </summary>
    Private Function ResizelbDepList(ByVal sz As String)

        Dim f As Font = New Font(lbCodigos.Font.Name, lbCodigos.Font.Size)

        Dim prueba As New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Dim graph As Graphics = Graphics.FromImage(prueba)

        Dim measure As SizeF = graph.MeasureString(sz, f)

        ' The Single height is converted to Integer, so lh is a whole number of pixels.
        Dim w As Integer = measure.Height
        lh = w

        graph.Dispose()
        prueba.Dispose()
        f.Dispose()
        Return lh
    End Function

    ''' <summary>
    ''' Empties the grid and returns the buttons to the state before a search. Print, Export and the
    ''' code search stay unavailable until ProcessBusquedaHoras finishes again.
    ''' </summary>
    Private Sub ResetButtonsAndExtras()
        ClearGridMain()
        ub2.Visible = False
        ub4.Visible = False
        ub5.Visible = False
        ub3.Visible = True
        Label4.Visible = False
        tbCodigo.Text = ""
        tbCodigo.Enabled = False
    End Sub
    ''' <summary>
    ''' Selects and scrolls to the grid row at the same position as the chosen list entry. The list
    ''' index is used directly as the grid row index, so the list order must match the order in
    ''' which ProcessBusquedaHoras added rows.
    ''' </summary>
    Private Sub SetCodigoToShow()

        ' Clearing the selection is wrapped so that a grid with no selection state cannot stop the
        ' jump.
        Try
            UltraGrid1.Selected.Rows.Clear()
        Catch
        End Try
        r = lbCodigos.SelectedIndex
        tbCodigo.Text = lbCodigos.SelectedItem
        UltraGrid1.Rows(r).Selected = True
        UltraGrid1.Rows(r).Activate()
        UltraGrid1.Focus()
        lbCodigos.Visible = False
    End Sub
    Private Sub ComboBox1_DropDown(sender As Object, e As EventArgs) Handles ComboBox1.DropDown

        ' Opening the year list discards the current results, since they belong to the old year.
        ResetButtonsAndExtras()
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Ignored during setup (FlagStart) and when answer is 156, so filling the ComboBox in code
        ' does not change AnoInUse.
        If FlagStart Or answer = 156 Then Exit Sub
        AnoInUse = ComboBox1.Text
        UltraGrid1.Focus()
    End Sub
    ''' <summary>
    ''' Reads the newest and oldest FechaNM in Nominas. It takes the first 4 characters of each as a
    ''' year and lists every year from newest down to oldest.
    ''' </summary>
    Private Sub GetAnoMasReciente()

        sql = "SELECT Max(FechaNM) AS FechaMayor, Min(FechaNM) AS FechaMenor FROM Nominas"

        Dim myCon As New MySqlConnection(ConnString)
        Dim command As MySqlCommand = myCon.CreateCommand
        command.CommandText = sql
        myCon.Open()  'Executes the command 
        rd = command.ExecuteReader 'Creates the dataReader
        Dim c As String
        Try
            rd.Read()
            FechaMasReciente = rd("FechaMayor")
            ' The year is taken as the first four characters of the date text, so FechaNM must
            ' start with the year.
            AnoInUse = Mid(FechaMasReciente, 1, 4)
            FechaMasVieja = rd("FechaMenor")
            rd.Close()

            myCon.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            rd.Close()
            myCon.Close()
            Exit Sub
        End Try

        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        c = AnoInUse
        ' c is a String compared and decremented numerically through late binding. For example,
        ' newest 2019 and oldest 2016 give the items 2019, 2018, 2017, 2016.
        While c > valor2 - 1
            ComboBox1.Items.Add(c)
            c = c - 1
        End While

        ' Selects the newest year. The SelectedIndexChanged this raises is ignored while FlagStart
        ' is set.
        ComboBox1.SelectedIndex = 0

        FontDef = New Font(FilesDef.Compdata.CkFuentes, CType(FilesDef.Compdata.CkPitchs, Single))
    End Sub
    ''' <summary>
    ''' Sets the grid look and rebuilds dataTable's 12 columns. The fixed column order (name,
    ''' department, nine hour totals, total) is relied on by index in the PDF and Excel code.
    ''' </summary>
    Private Sub SetGridHoras()
        Dim band0 As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)
        With UltraGrid1.DisplayLayout.Bands(0)
            .HeaderVisible = True
            .Header.Caption = "HORAS TRABAJADAS POR EMPLEADOS"
            .Header.Appearance.BackColor = Color.CornflowerBlue
            .Header.Appearance.ForeColor = Color.White
            ' The grid is read-only, so displayed totals can only come from a new search.
            .Override.AllowUpdate = DefaultableBoolean.False
        End With
        With UltraGrid1.DisplayLayout

            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With

        ' Columns and rows are both cleared, so calling this again, as Activated does, starts from
        ' an empty table.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        Dim myCol As New DataColumn
        myCol = New DataColumn("Nombre Empleado", GetType(String))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Departamento", GetType(String))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Sencillas 0", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Sencillas 1", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Dobles 0", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Dobles 1", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("T.Medio 0", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("T.Medio 1", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Hras Vac", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Hras Enf", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Hras Mat", GetType(Decimal))
        dataTable.Columns.Add(myCol)

        myCol = New DataColumn("Total Trab", GetType(Decimal))
        dataTable.Columns.Add(myCol)
        myCol = Nothing

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' The name and department columns are widened only if auto-sizing left them under 180
            ' pixels. The numeric columns get fixed widths.
            If .Columns(0).Width < 180 Then
                .Columns(0).Width = 220
            End If
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            If .Columns(1).Width < 180 Then
                .Columns(1).Width = 180
            End If

            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(2).Width = 100
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(3).Width = 100
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(4).Width = 100
            .Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(5).Width = 100
            .Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(6).Width = 100
            .Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(7).Width = 100
            .Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(8).Width = 100
            .Columns(9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(9).Width = 100
            .Columns(10).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(10).Width = 100
            .Columns(11).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(11).Width = 120
        End With
    End Sub
    ''' <summary>
    ''' Selects every row and deletes them with the prompt turned off (False), so the grid empties
    ''' without asking the user.
    ''' </summary>
    Private Sub ClearGridMain()
        UltraGrid1.Selected.Rows.AddRange(CType(UltraGrid1.Rows.All, UltraGridRow()))
        UltraGrid1.DeleteSelectedRows(False)
    End Sub

    ''' <summary>
    ''' Start-month handler. It keeps the range valid by checking that some end month at or after
    ''' the new start month is chosen. If none is, it checks the end month equal to the start.
    ''' </summary>
    Private Sub MesComienzo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbc01.CheckedChanged, rbc02.CheckedChanged, rbc03.CheckedChanged, rbc04.CheckedChanged, rbc05.CheckedChanged, rbc06.CheckedChanged, rbc07.CheckedChanged, rbc08.CheckedChanged, rbc09.CheckedChanged, rbc10.CheckedChanged, rbc11.CheckedChanged, rbc12.CheckedChanged
        Dim rb = DirectCast(sender, RadioButton)
        If Not rb.Checked Then Exit Sub
        ' The month comes from the control name. "rbc05".Substring(3) is "05", which gives 5.
        Dim n = Integer.Parse(rb.Name.Substring(3))

        For j As Integer = n To 12
            ' finding complement RadioButton
            Dim rbCounterpart As RadioButton = DirectCast(Controls.Find("rbt" + j.ToString("00"), True)(0), RadioButton)
            ' if it is checked, then we have proper selection, so exit
            If rbCounterpart.Checked Then Exit Sub
        Next
        ' if we fell through the selection loop, then choose selected control counterpart in other GroupBox
        DirectCast(Controls.Find("rbt" + n.ToString("00"), True)(0), RadioButton).Checked = True
        ' Then carry on with BusquedaHoras
        If Not FlagStart Then
            ' Runs a search automatically only outside setup and when no search is already
            ' running.
            If wk = False Then
                wk = True
                ProcessBusquedaHoras()
            End If
        End If
    End Sub
    ''' <summary>
    ''' End-month handler. If a start month later than the chosen end month is checked, the end
    ''' month is moved to match the start. For example, start 09 with end 04 checks rbt09 instead,
    ''' and that change raises this handler again for month 9.
    ''' </summary>
    Private Sub MesTerminacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt01.CheckedChanged, rbt02.CheckedChanged, rbt03.CheckedChanged, rbt04.CheckedChanged, rbt05.CheckedChanged, rbt06.CheckedChanged, rbt07.CheckedChanged, rbt08.CheckedChanged, rbt09.CheckedChanged, rbt10.CheckedChanged, rbt11.CheckedChanged, rbt12.CheckedChanged
        Dim rb = DirectCast(sender, RadioButton)
        If Not rb.Checked Then Exit Sub
        Dim n = Integer.Parse(rb.Name.Substring(3))

        For j As Integer = 1 To 12
            ' finding complement RadioButton
            Dim rbCounterpart As RadioButton = DirectCast(Controls.Find("rbc" + j.ToString("00"), True)(0), RadioButton)
            ' if the start month is after this end month, the selection is not proper
            If rbCounterpart.Checked AndAlso n < j Then
                ' choose selected control counterpart in other GroupBox
                DirectCast(Controls.Find("rbt" + j.ToString("00"), True)(0), RadioButton).Checked = True
                ' The nested CheckedChanged for the moved button has already handled the search,
                ' so this call stops here.
                Exit Sub
            End If
        Next
        ' Then carry on with BusquedaHoras
        If Not FlagStart Then
            If wk = False Then
                wk = True
                ProcessBusquedaHoras()
                ' The busy flag is cleared after the search so the next month change can run a new
                ' one.
                wk = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' rbP1, rbP2 and rbP3 store the staff filter (1 both, 2 active, 3 inactive) and save it.
    ''' Activated maps the stored value back to a checked button. The old results are cleared
    ''' because they were built for the previous filter.
    ''' </summary>
    Private Sub rbP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP1.Click

        If FlagStart Then Exit Sub
        FillLbCodigos()

        ResetButtonsAndExtras()
        FilesDef.Compdata.MosActInac = 1

        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP2.Click
        If FlagStart Then Exit Sub
        FillLbCodigos()
        ResetButtonsAndExtras()
        FilesDef.Compdata.MosActInac = 2

        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP3.Click
        If FlagStart Then Exit Sub
        FillLbCodigos()
        ResetButtonsAndExtras()
        FilesDef.Compdata.MosActInac = 3

        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' Main search. It sets the date range, then for each employee in the chosen lists it sums the
    ''' hours (BuscarPorMes) and adds a grid row (ShowVacEnf). It lets the UI run between employees
    ''' so Detener can stop the loop.
    ''' </summary>
    Private Sub ProcessBusquedaHoras()
        Cursor = Cursors.WaitCursor
        ' FlagStart blocks the month and filter handlers from acting on the clicks that DoEvents
        ' lets through during the loop.
        FlagStart = True

        ResetButtonsAndExtras()

        ub3.Visible = False
        ub2.Visible = True
        ub4.Visible = False
        ub5.Visible = False
        Label4.Visible = False
        ' Repaints now so the Procesar-to-Detener button swap shows before the long loop starts.
        Me.Refresh()
        ' Must run first: Fech1 and Fech2, used by every BuscarPorMes query, are set here.
        SetFechaCobertura()
        If rbP1.Checked Or rbP2.Checked Then
            For i As Integer = 0 To ConActiveList.Count - 1
                CodigoEnUso = ConActiveList(i)

                BuscarPorMes()
                ' answer 255 means one of BuscarPorMes's queries failed or found no employee
                ' record. That employee is skipped and gets no row; the next call clears it.
                If answer = 255 Then
                    Continue For
                End If
                ShowVacEnf()
                Application.DoEvents()
                ' wk is False only if Detener was pressed during DoEvents. The jump to redo keeps
                ' the rows already added but skips the final bind and the label and search-box
                ' updates.
                If wk = False Then
                    GoTo redo
                End If
                ' The totals go back to zero for each employee; BuscarPorMes sets all nine again.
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

            Next
        End If

        If rbP1.Checked Or rbP3.Checked Then
            For i As Integer = 0 To ConInactiveList.Count - 1
                CodigoEnUso = ConInactiveList(i)
                BuscarPorMes()
                If answer = 255 Then
                    Continue For
                End If
                ShowVacEnf()
                Application.DoEvents()
                If wk = False Then
                    GoTo redo
                End If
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
            Next
        End If

        ' Binds again so the grid shows the rows gathered during the loop.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        ub2.Visible = False
        Label4.Visible = True
        tbCodigo.Enabled = True
redo:
        ub4.Visible = True
        ub5.Visible = True
        ub3.Visible = True

        Cursor = Cursors.Default
        ' Ends the search by clearing the error code and both flags, so later handlers and
        ' searches run normally.
        answer = 0
        wk = False
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Adds one grid row from the values BuscarPorMes left in Nbre and valCal1..valCal9. The total
    ''' is the plain sum of all nine hour columns.
    ''' </summary>
    Private Sub ShowVacEnf()
        Dim myrow As DataRow = dataTable.NewRow()
        c = SetWholeName(Nbre)
        myrow("Nombre Empleado") = c
        ' The Departamento column is filled from Nbre(6), which BuscarPorMes loads from Departamento.
        myrow("Departamento") = Nbre(6)
        myrow("Sencillas 0") = valCal1
        myrow("Sencillas 1") = valCal2
        myrow("Dobles 0") = valCal3
        myrow("Dobles 1") = valCal4
        myrow("T.Medio 0") = valCal5
        myrow("T.Medio 1") = valCal6
        myrow("Hras Vac") = valCal7
        myrow("Hras Enf") = valCal8
        myrow("Hras Mat") = valCal9
        ' For example, 40 + 0 + 2 + 0 + 3 + 0 + 8 + 0 + 0 gives a total of 53.
        valCal10 = valCal1 + valCal2 + valCal3 + valCal4 + valCal5 + valCal6 + valCal7 + valCal8 + valCal9
        myrow("Total Trab") = valCal10
        dataTable.Rows.Add(myrow)
    End Sub
    ''' <summary>
    ''' Sums every hour column of Nominas for CodigoEnUso between Fech1 and Fech2, inclusive at both
    ''' ends, into valCal1..valCal9. It then loads that employee's record into Nbre.
    ''' </summary>
    Private Sub BuscarPorMes()
        answer = 0
        Try
            sql = "SELECT SUM(HrsSencillas0) as TotHorasS0, SUM(HrsSencillas1) as TotHorasS1, SUM(HrsDobles0) as TotHorasD0, SUM(HrsDobles1) as TotHorasD1, SUM(HrsTMedio0) as TotHorasM0, SUM(HrsTMedio1) as TotHorasM1, SUM(HrsVac) as TotHorasVac, SUM(HrsEnf) as TotHorasEnf, SUM(HrsMat) as TotHorasMat FROM Nominas WHERE CodigoNM=@codigo And FechaNm>=@fech1 And FechaNm<=@fech2"

            Dim myCon1 As New MySqlConnection(ConnString)
            Dim command1 As MySqlCommand = myCon1.CreateCommand
            myCon1.Open()  'Executes the command 
            command1.CommandText = sql
            ' Code and dates are sent as parameters, not joined into the SQL text.
            command1.Parameters.AddWithValue("@codigo", CodigoEnUso)
            command1.Parameters.AddWithValue("@fech1", Fech1)
            command1.Parameters.AddWithValue("@fech2", Fech2)
            rd = command1.ExecuteReader 'Creates the dataReader
            rd.Read()

            ' SUM returns NULL when no payroll row falls in the range, which gives zero.
            valCal1 = If(IsDBNull(rd("TotHorasS0")), 0, Val(rd("TotHorasS0")))
            valCal2 = If(IsDBNull(rd("TotHorasS1")), 0, Val(rd("TotHorasS1")))
            valCal3 = If(IsDBNull(rd("TotHorasD0")), 0, Val(rd("TotHorasD0")))
            valCal4 = If(IsDBNull(rd("TotHorasD1")), 0, Val(rd("TotHorasD1")))
            valCal5 = If(IsDBNull(rd("TotHorasM0")), 0, Val(rd("TotHorasM0")))
            valCal6 = If(IsDBNull(rd("TotHorasM1")), 0, Val(rd("TotHorasM1")))
            valCal7 = If(IsDBNull(rd("TotHorasVac")), 0, Val(rd("TotHorasVac")))
            valCal8 = If(IsDBNull(rd("TotHorasEnf")), 0, Val(rd("TotHorasEnf")))
            valCal9 = If(IsDBNull(rd("TotHorasMat")), 0, Val(rd("TotHorasMat")))

            rd.Close()
            myCon1.Close()

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        ' Nine slots, 0 to 8, one for each employee field read below.
        Nbre = New String(8) {}

        Try
            sql = "SELECT * FROM Empleados WHERE Codigo=@codigo"
            Dim myCon As New MySqlConnection(ConnString)
            Dim command As MySqlCommand = myCon.CreateCommand
            myCon.Open()  'Executes the command 
            command.CommandText = sql
            command.Parameters.AddWithValue("@codigo", CodigoEnUso)
            rd = command.ExecuteReader 'Creates the dataReader
            ' If no employee row exists, or a field is NULL, reading a field throws. The catch
            ' then sets answer to 255 so the caller skips this employee.
            rd.Read()

            Nbre(0) = CStr(rd("Nombre"))
            Nbre(1) = CStr(rd("Inicial"))
            Nbre(2) = CStr(rd("ApellidoPat"))
            Nbre(3) = CStr(rd("ApellidoMat"))
            Nbre(4) = CStr(rd("Puesto"))
            Nbre(5) = CStr(rd("FechaIng"))
            Nbre(6) = CStr(rd("Departamento"))
            Nbre(7) = CStr(rd("Proyecto"))
            Nbre(8) = CStr(rd("Categoria"))
            rd.Close()
            myCon.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' Turns the checked start and end months into the query dates Fech1 and Fech2 (year followed
    ''' by month and day) and into the range text shown in Label4.
    ''' </summary>
    Private Sub SetFechaCobertura()
        ib = "Cubre de "
        If rbc01.Checked Then
            Mco = "0101"
            ib = ib + "Enero del " + AnoInUse + " Hasta "
        End If
        If rbc02.Checked Then
            Mco = "0201"
            ib = ib + "Febrero del " + AnoInUse + " Hasta "
        End If
        If rbc03.Checked Then
            Mco = "0301"
            ib = ib + "Marzo del " + AnoInUse + " Hasta "
        End If
        If rbc04.Checked Then
            Mco = "0401"
            ib = ib + "Abril del " + AnoInUse + " Hasta "
        End If
        If rbc05.Checked Then
            Mco = "0501"
            ib = ib + "Mayo del " + AnoInUse + " Hasta "
        End If
        If rbc06.Checked Then
            Mco = "0601"
            ib = ib + "Junio del " + AnoInUse + " Hasta "
        End If
        If rbc07.Checked Then
            Mco = "0701"
            ib = ib + "Julio del " + AnoInUse + " Hasta "
        End If
        If rbc08.Checked Then
            Mco = "0801"
            ib = ib + "Agosto del " + AnoInUse + " Hasta "
        End If
        If rbc09.Checked Then
            Mco = "0901"
            ib = ib + "Septiembre del " + AnoInUse + " Hasta "
        End If
        If rbc10.Checked Then
            Mco = "1001"
            ib = ib + "Octubre del " + AnoInUse + " Hasta "
        End If
        If rbc11.Checked Then
            Mco = "1101"
            ib = ib + "Noviembre del " + AnoInUse + " Hasta "
        End If
        If rbc12.Checked Then
            Mco = "1201"
            ib = ib + "Diciembre del " + AnoInUse + " Hasta "
        End If

        If rbt01.Checked Then
            Mte = "0131"
            ib = ib + "Enero del " + AnoInUse
        End If
        If rbt02.Checked Then
            ' The end day for February is always 29, whatever the year.
            Mte = "0229"
            ib = ib + "Febrero del " + AnoInUse
        End If
        If rbt03.Checked Then
            Mte = "0331"
            ib = ib + "Marzo del " + AnoInUse
        End If
        If rbt04.Checked Then
            Mte = "0430"
            ib = ib + "Abril del " + AnoInUse
        End If
        If rbt05.Checked Then
            Mte = "0531"
            ib = ib + "Mayo del " + AnoInUse
        End If
        If rbt06.Checked Then
            Mte = "0630"
            ib = ib + "Junio del " + AnoInUse
        End If
        If rbt07.Checked Then
            Mte = "0731"
            ib = ib + "Julio del " + AnoInUse
        End If
        If rbt08.Checked Then
            Mte = "0831"
            ib = ib + "Agosto del " + AnoInUse
        End If
        If rbt09.Checked Then
            Mte = "0930"
            ib = ib + "Septiembre del " + AnoInUse
        End If
        If rbt10.Checked Then
            Mte = "1031"
            ib = ib + "Octubre del " + AnoInUse
        End If
        If rbt11.Checked Then
            Mte = "1130"
            ib = ib + "Noviembre del " + AnoInUse
        End If
        If rbt12.Checked Then
            Mte = "1231"
            ib = ib + "Diciembre del " + AnoInUse
        End If

        ' When the end code sorts before the start code, the range crosses into the next year. The
        ' last 4 characters (the year) of the label are replaced with year + 1. For example, with
        ' start 11 and end 02 in 2017, Fech1 is "20171101", Fech2 is "20180229", and the label
        ' ends "Febrero del 2018".
        If Mte < Mco Then
            valz = Len(ib)
            ib = ib.Substring(0, valz - 4)
            ib = ib + CStr(CDbl(AnoInUse) + 1)
        End If

        Label4.Text = ib
        ' The query dates take the year from ComboBox1.Text, while the label text above uses
        ' AnoInUse.
        Fech1 = Me.ComboBox1.Text + Mco
        If Mte < Mco Then
            Fech2 = CStr(CDbl(Me.ComboBox1.Text) + 1) + Mte
        Else
            Fech2 = Me.ComboBox1.Text + Mte
        End If
    End Sub

    ''' <summary>
    ''' Moving into the grid closes the code list so it does not cover the rows.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnter(sender As Object, e As EventArgs) Handles UltraGrid1.MouseEnter
        lbCodigos.Visible = False
        UltraGrid1.Focus()
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' App styling is turned off so the Honeydew selection colors below replace the designer's
        ' gradient colors.
        UltraGrid1.UseAppStyling = False
        e.Layout.DefaultSelectedBackColor = Color.Honeydew
        e.Layout.DefaultSelectedForeColor = Color.Black

        With e.Layout.Override
            .SelectedRowAppearance.BackColor = Color.Honeydew
            .SelectedRowAppearance.BackColor2 = Color.Honeydew
            .SelectedRowAppearance.BackGradientStyle = CType(1, GradientStyle)
            .SelectedRowAppearance.ForeColor = Color.Black
            .SelectedCellAppearance.BackColor = Color.Honeydew
            .SelectedCellAppearance.BackColor2 = Color.Honeydew
            .SelectedCellAppearance.BackGradientStyle = CType(1, GradientStyle)
            .SelectedCellAppearance.ForeColor = Color.Black

        End With
    End Sub
    ''' <summary>
    ''' Sets up print preview: landscape, all columns fitted to one page width, and the dialog
    ''' filling the working area. The page header is the text in valor, and the footer "Página
    ''' &lt;#&gt;." shows the page number.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            ' PrintDocument margins are in hundredths of an inch.
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.PrintPreviewSettings
            .DialogLeft = SystemInformation.WorkingArea.X
            .DialogTop = SystemInformation.WorkingArea.Y
            .DialogWidth = SystemInformation.WorkingArea.Width
            .DialogHeight = SystemInformation.WorkingArea.Height

        End With

        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1

            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = HAlign.Center
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = HAlign.Right
            .PageFooterAppearance.FontData.Italic = DefaultableBoolean.False
            .PageFooterBorderStyle = CType(4, UIElementBorderStyle)
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
            .ClippingOverride = CType(1, Infragistics.Win.UltraWinGrid.ClippingOverride)

        End With

        ' you can change the document name as displayed in the Windows Spooler.
        ' by default the name is the text of the header row of the first band of the grid.
        e.PrintDocument.DocumentName = valor
    End Sub
    ''' <summary>
    ''' Same page setup for direct printing. When answer is 112 the header and alternating row
    ''' colors match the screen. Otherwise it prints black on white.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(sender As Object, e As CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint
        ' you can change the document name as displayed in the Windows Spooler.
        ' by default the name is the text of the header row of the first band of the grid.
        e.PrintDocument.DocumentName = valor

        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 25
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40


        End With

        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1

            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = HAlign.Center
            .PageHeaderBorderStyle = CType(4, UIElementBorderStyle)
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = HAlign.Right
            .PageFooterAppearance.FontData.Italic = DefaultableBoolean.True
            .PageFooterBorderStyle = CType(4, UIElementBorderStyle)
            .ClippingOverride = CType(1, Infragistics.Win.UltraWinGrid.ClippingOverride)


        End With
        If answer = 112 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
        End If
    End Sub
    Private Sub ResetGrid(sender As Object, e As EventArgs) Handles ub6.Click

        ResetButtonsAndExtras()

    End Sub
    ''' <summary>
    ''' Exports the grid to an Excel file at
    ''' Udir\ExcelEmpl\&lt;company&gt;\&lt;year&gt;\HorasTrabajadas.&lt;ExcelExt&gt;. It then opens
    ''' the file and reports the folder.
    ''' </summary>
    Private Sub ProcesarMosNomHorasExcel()

        Dim filename As String

        filename = Udir + "\ExcelEmpl\"
        If Not Directory.Exists(filename) Then
            Directory.CreateDirectory(filename)
        End If
        filename += FilesDef.SysDatos.sNombrePat + "\" + AnoInUse + "\"
        Fder = filename
        If Not Directory.Exists(filename) Then
            Directory.CreateDirectory(filename)
        End If

        filename += "HorasTrabajadas." + ExcelExt
        ' Opening the file with a read-write lock fails if another program, such as Excel, has it
        ' open. In that case the user is told and the export stops.
        If File.Exists(filename) Then
            Try
                Dim fileNumber As Short = FreeFile()
                FileOpen(fileNumber, filename, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fileNumber)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo seguir
            End Try
        End If

        If File.Exists(filename) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' The dialog's answer decides: 0 keeps the old file and cancels, and 1 deletes it so
            ' SaveAs can write a new one.
            If answer = 0 Then
                GoTo seguir
            ElseIf answer = 1 Then
                File.Delete(filename)
            End If
        End If

        FileToSave = filename

        ' i2 is the last sheet row that will hold data, since headers take row 1. It sizes the
        ' column ranges and the progress bar, and is reused below as the grid row index.
        i2 = UltraGrid1.Rows.Count + 1
        Label8.Visible = True
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()

        ' Excel is started late-bound, so the workbook and sheet calls are resolved at run time.
        oExcel = CreateObject("Excel.Application") 'Create the Excel application
        oBook = oExcel.workbooks.add

        oSheet = oExcel.worksheets(1) 'create worksheet variable for short use

        oSheet.range("A1", "L1").cells.horizontalalignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.range("A" & 2, "A" & i2).cells.ColumnWidth = 32
        oSheet.range("B" & 2, "B" & i2).cells.ColumnWidth = 18
        oSheet.range("C" & 2, "L" & i2).cells.ColumnWidth = 11

        oSheet.Range("A1").Value = "Nombre Empleado" 'Adds the Title
        oSheet.Range("B1").Value = "Departamento" 'Adds the Title
        oSheet.Range("C1").Value = "Sencillas 0" 'Adds the Title
        oSheet.Range("D1").Value = "Sencillas 1" 'Adds the Title
        oSheet.Range("E1").Value = "Dobles 0" 'Adds the Title
        oSheet.Range("F1").Value = "Dobles 1" 'Adds the Title
        oSheet.Range("G1").Value = "T.Medio 0" 'Adds the Title
        oSheet.Range("H1").Value = "T.Medio 1" 'Adds the Title
        oSheet.Range("I1").Value = "Hras Vac" 'Adds the Title
        oSheet.Range("J1").Value = "Hras Enf" 'Adds the Title
        oSheet.Range("K1").Value = "Hors Mat" 'Adds the Title
        oSheet.Range("L1").Value = "Total Trab" 'Adds the Title

        ' Data starts on row 2, under the header row.
        i3 = 2

        Application.DoEvents()

        Try
            With UltraGrid1
                If .Rows.Count > -1 Then

                    For Each row As UltraGridRow In .Rows
                        i2 = CType(row.Index, Long)
                        ' Grid cells are copied by position, 0 to 11 into columns A to L,
                        ' following the column order built in SetGridHoras.
                        oSheet.Range("A" & i3).Value = .Rows(i2).Cells(0).Value
                        oSheet.Range("B" & i3).Value = .Rows(i2).Cells(1).Value
                        oSheet.Range("C" & i3).Value = .Rows(i2).Cells(2).Value
                        oSheet.Range("D" & i3).Value = .Rows(i2).Cells(3).Value
                        oSheet.Range("E" & i3).Value = .Rows(i2).Cells(4).Value
                        oSheet.Range("F" & i3).Value = .Rows(i2).Cells(5).Value
                        oSheet.Range("G" & i3).Value = .Rows(i2).Cells(6).Value
                        oSheet.Range("H" & i3).Value = .Rows(i2).Cells(7).Value
                        oSheet.Range("I" & i3).Value = .Rows(i2).Cells(8).Value
                        oSheet.Range("J" & i3).Value = .Rows(i2).Cells(9).Value
                        oSheet.Range("K" & i3).Value = .Rows(i2).Cells(10).Value
                        oSheet.Range("L" & i3).Value = .Rows(i2).Cells(11).Value
                        i3 += 1
                        Refresh()
                        ProgressBar1.PerformStep()
                    Next row
                    ProgressBar1.Value = ProgressBar1.Maximum
                    oBook.SaveAs(FileToSave)
                    oBook.Close()
                    oBook = Nothing

                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label8.Visible = False
                    ' Opens the saved file with the program registered for its extension.
                    Process.Start(FileToSave)
                End If
            End With

        Catch ex As Exception

            ProgressBar1.Visible = False
            Label8.Visible = False
            CerrarExcelSinSalvar(oBook, oExcel)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' On failure, answer is set to 5 and the folder message is skipped.
            answer = 5
            Exit Sub
        End Try

        ' b carries the export folder into the FinExpExcel message.
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()

seguir:

        ProgressBar1.Visible = False
        Label8.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Draws the page heading through the Imprimir helpers. Each call reads the text from b and the
    ''' position from cux and cuy, so those must be set just before every call. It prints the
    ''' company, today's date, the title, a rule, the column headings and another rule.
    ''' </summary>
    Private Sub PrintHeadingHoras()

        cux = 350
        b = FilesDef.SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()
        b = "Listado de Horas Trabajadas Por Empleado"
        cuy = 50
        Imprimir.PrintAlignCenter2()

        b = New String("_"c, 154)
        cux = 10
        cuy = 52
        Imprimir.PrintText2()

        b = "      Nombre del Empleado                                  Departamento                                Sencillas 0            Sencillas 1            Dobles 0            Dobles 1            T.Medio 0            T.Medio 1            Hrs Vac          Hrs Enf          Hrs Mat          Total Trab"
        cuy = 72
        Imprimir.PrintReduceText(7)

        b = New String("_"c, 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub

    ''' <summary>
    ''' Prints the grid to PDF from a template page. The template is unpacked from the ImpEsp
    ''' archive into AimPr, and each further page is appended from the same file.
    ''' </summary>
    Private Sub PrintAlReaderHoras()

        FileToOpen = "NoBorrarLS.pdf"

        FilesDef.UnzipFile(AppDir + "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir + "AimPr\" + FileToOpen

        ' answer 255 after unpacking means the template PDF could not be provided.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingHoras()

        ' Rows are 10 units apart from a start of 80, so the first row prints at y = 90.
        cy1 = 10
        cuy = 80
        i3 = 0
        With UltraGrid1
            For Each row As UltraGridRow In .Rows
                i2 = row.Index
                ' After 49 rows on a page a new template page is added and the heading redrawn.
                ' PrintHeadingHoras leaves cuy at 72, so with +6 and then +10 the first row of
                ' that page prints at y = 88.
                If i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                    PrintHeadingHoras()
                    cuy += 6
                    i3 = 0
                End If
                cuy += cy1
                i3 += 1
                ' Name and department print from the cell value. The numeric columns below print
                ' from the cell's display text, right-aligned at each x position.
                b = CStr(.Rows(i2).Cells(0).Value)
                cux = 14
                Imprimir.PrintReduceText(7)

                b = CStr(.Rows(i2).Cells(1).Value)
                cux = 160
                Imprimir.PrintReduceText(7)

                b = .Rows(i2).Cells(2).Text
                cux = 220
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(3).Text
                cux = 280
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(4).Text
                cux = 336
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(5).Text
                cux = 390
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(6).Text
                cux = 446
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(7).Text
                cux = 500
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(8).Text
                cux = 550
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(9).Text
                cux = 590
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(10).Text
                cux = 640
                Imprimir.PrintAlignRightReduceNum(7)

                b = .Rows(i2).Cells(11).Text
                cux = 692
                Imprimir.PrintAlignRightReduceNum(7)
            Next row
        End With

        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click

        ' The MDI parent is read before Dispose, since the form is detached from it once disposed.
        ' The parent then shows its main screen again.
        Dim AMF As MdiMain = DirectCast(MyBase.MdiParent, MdiMain)
        MyBase.Dispose()
        AMF.MostrarPantallaPrincipal()
    End Sub
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' Tells the running ProcessBusquedaHoras loop to stop at its next check after DoEvents.
        wk = False
        ub2.Visible = False
    End Sub
    ''' <summary>
    ''' Starts a search after checking that exactly one start month and one end month are chosen. b
    ''' becomes 1 if any start button is checked, plus 1 if any end button is checked, so only 2
    ''' passes.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        tbCodigo.Text = ""
        tbCodigo.Enabled = False
        If wk = False Then
            wk = True
            b = 0

            If rbc01.Checked Then
                b = 1
            End If
            If rbc02.Checked Then
                b = 1
            End If
            If rbc03.Checked Then
                b = 1
            End If
            If rbc04.Checked Then
                b = 1
            End If
            If rbc05.Checked Then
                b = 1
            End If
            If rbc06.Checked Then
                b = 1
            End If
            If rbc07.Checked Then
                b = 1
            End If
            If rbc08.Checked Then
                b = 1
            End If
            If rbc09.Checked Then
                b = 1
            End If
            If rbc10.Checked Then
                b = 1
            End If
            If rbc11.Checked Then
                b = 1
            End If
            If rbc12.Checked Then
                b = 1
            End If

            If rbt01.Checked Then
                b = b + 1
            End If
            If rbt02.Checked Then
                b = b + 1
            End If
            If rbt03.Checked Then
                b = b + 1
            End If
            If rbt04.Checked Then
                b = b + 1
            End If
            If rbt05.Checked Then
                b = b + 1
            End If
            If rbt06.Checked Then
                b = b + 1
            End If
            If rbt07.Checked Then
                b = b + 1
            End If
            If rbt08.Checked Then
                b = b + 1
            End If
            If rbt09.Checked Then
                b = b + 1
            End If
            If rbt10.Checked Then
                b = b + 1
            End If
            If rbt11.Checked Then
                b = b + 1
            End If
            If rbt12.Checked Then
                b = b + 1
            End If
            If b <> 2 Then
                MsgId = "EscojaMesComienzoFinal"
                ErrMsgDialog.ShowDialog()
                wk = False
                Exit Sub
            End If

            ProcessBusquedaHoras()
        End If
        wk = False
    End Sub
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        ' valor becomes the printed page header and document name.
        valor = FilesDef.SysDatos.sNombrePat

        FontDef = New Font(FilesDef.Compdata.CkFuentes, CType(FilesDef.Compdata.CkPitchs, Single))
        PrintAlReaderHoras()

        answer = 0
        UltraGrid1.Focus()
    End Sub
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        ' An empty ExcelExt means no spreadsheet extension is set, so the export is refused with a
        ' message.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ProcesarMosNomHorasExcel()

    End Sub
End Class
