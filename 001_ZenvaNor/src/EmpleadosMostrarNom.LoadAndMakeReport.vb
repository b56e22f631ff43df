Imports System.Threading
Imports MySqlConnector
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

#Region " CALL : EmpleadosMostrarNom(Para Mostrar Nom. los Emp.)"
    ''' <summary>
    ''' Turns on ReSize1 as soon as the window handle exists, before Load and the first Activated
    ''' run.
    ''' </summary>
    Private Sub MostrarNominasEmp_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub

#End Region

#Region " CALL : MostrarNominasEmp"

    ''' <summary>
    ''' Runs every time the form regains focus, not only once. FlagStart is held True while the
    ''' employee list is refilled so that the FlagStart guards in SetChars2 and ListBox1_Click
    ''' ignore events raised meanwhile. The panels are then hidden and focus goes back to the search
    ''' box, so a fresh search starts each time.
    ''' </summary>
    Private Sub MostrarNominasEmp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        FlagStart = True
        UseForm = "MostrarNominasEmp"
        FillActiveList()
        Panel2.Visible = False
        Panel3.Visible = False
        Panel3.Enabled = False
        Panel5.Visible = False

        FlagStart = False
        tbCodigoS.Focus()
        Me.Text = SysDatos.sNombrePat
        Cursor = Cursors.Default

    End Sub

    Private Sub MostrarNominasEmp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.AutoScroll = False
        Me.WindowState = FormWindowState.Maximized

        Panel1.Left = 3
        Panel1.Top = 72

        Panel2.Left = 3
        Panel2.Top = 72

        ' Centres the panel horizontally on half the form width. For example,
        ' Width 1200 and Panel3.Width 400 give 600 - 200 = 400.
        Panel3.Left = Me.Width / 2 - Panel3.Width / 2
        Panel3.Top = 5

        Panel5.Left = Me.Width / 2 - Panel5.Width / 2
        Panel5.Top = Me.Height / 2 + Me.Top - Panel5.Height / 2
        Panel5.Top = 20

        Panel3.BringToFront()

        ListBox1.ColumnWidth = 250


        ' The order matters here. GetDefault first loads the saved choices into rb1-rb4, ck1 and
        ' ck2. SetNominasGridReg then reads the Compdata.Ana* flags to decide which optional
        ' columns exist. SetDetailGrid ends by enabling Panel3.
        GetDefault()
        SetNominasGridReg()
        SetDetailGrid()
        SetGridTotNominasEscogidasReg()

        ub11.Visible = True

        ' ck2 may have just been checked by GetDefault from MosTotPorMes. When it is checked, ck1
        ' is hidden.
        If ck2.Checked Then
            ck1.Visible = False
        End If

    End Sub

#End Region

#Region " CALL : MostrarNominasEmp"

    ''' <summary>
    ''' Escape closes only the topmost panel. Panel3 is checked first and Panel2 only when Panel3 is
    ''' hidden, so each press closes one layer.
    ''' </summary>
    Private Sub me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            If Panel3.Visible = True Then
                Panel3.Visible = False
                UltraGrid1.ActiveRow.Selected = False
                UltraGrid1.Focus()
            ElseIf Panel2.Visible = True Then
                Panel2.Visible = False
                Label10.Visible = False
                tbCodigoS.Focus()
                ' The year combos are re-enabled only when ck10 is unchecked. With ck10 checked
                ' they keep their current enabled state.
                If ck10.Checked = False Then
                    cb1.Enabled = True
                    cb2.Enabled = True
                End If
            End If
        End If
    End Sub

#End Region

#Region " GetDefault(Movido de UltraGrid1A_AfterRowActivate del DisplayMenuNomina)"

    ''' <summary>
    ''' Copies the saved display choices from Compdata onto the controls. MosPorQueE 0 is promoted
    ''' to 1, so rb1 is the fallback. Values 1 to 4 check rb1 to rb4, and any other value leaves the
    ''' radio buttons as designed. ck1 and ck2 are only ever set True here, never cleared. answer is
    ''' nonzero while the routine runs and 0 when it finishes.
    ''' </summary>
    Private Sub GetDefault()

        answer = 156
        If Compdata.MosPorQueE = 0 Then
            Compdata.MosPorQueE = 1
        End If
        If Compdata.MosPorQueE = 1 Then
            rb1.Checked = True
        End If
        If Compdata.MosPorQueE = 2 Then
            rb2.Checked = True
        End If
        If Compdata.MosPorQueE = 3 Then
            rb3.Checked = True
        End If
        If Compdata.MosPorQueE = 4 Then
            rb4.Checked = True
        End If

        If Compdata.MosTotalesE = True Then
            ck1.Checked = True
        End If
        If Compdata.MosTotPorMes = True Then
            ck2.Checked = True
        End If

        Compdata.AnaUDe = False

        answer = 0
    End Sub

#End Region

#Region " SetNewDefault"

    ''' <summary>
    ''' Does the reverse of GetDefault and then persists the result with CompdataXmlSaveNormal. If
    ''' no radio button is checked, MosPorQueE keeps its previous value. ck1 and ck2 are written in
    ''' both directions.
    ''' </summary>
    Private Sub SetNewDefault()

        answer = 156

        If rb1.Checked = True Then
            Compdata.MosPorQueE = 1
        End If
        If rb2.Checked = True Then
            Compdata.MosPorQueE = 2
        End If
        If rb3.Checked = True Then
            Compdata.MosPorQueE = 3
        End If
        If rb4.Checked = True Then
            Compdata.MosPorQueE = 4
        End If

        If ck1.Checked = True Then
            Compdata.MosTotalesE = True
        Else
            Compdata.MosTotalesE = False
        End If
        If ck2.Checked = True Then
            Compdata.MosTotPorMes = True
        Else
            Compdata.MosTotPorMes = False
        End If

        CompdataXmlSaveNormal()

        answer = 0
    End Sub

#End Region

#Region " CALL: FillActiveList "
    ''' <summary>
    ''' Loads the first TotEmpActive entries of ConActiveList into ListBox1, clearing it first. When
    ''' TotEmpActive is 0 the list is not cleared, so it keeps whatever items it already holds.
    ''' </summary>
    Private Sub FillActiveList()

        If TotEmpActive = 0 Then
            TotEmpActive = 0
        Else
            i2 = 0
            ListBox1.Items.Clear()
            For i = 0 To TotEmpActive - 1
                ListBox1.Items.Add(ConActiveList(i2))
                i2 = i2 + 1
            Next
        End If
    End Sub

#End Region

#Region " CALL : tbCodigoS_KeyUp(Para Buscar Listbox en Pantalla principal)"

    ''' <summary>
    ''' i starts at the current selection and is -1 when nothing is selected.
    ''' </summary>
    Private Sub tbCodigoS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbCodigoS.KeyUp
        i = ListBox1.SelectedIndex
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up) And ListBox1.Items.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If ListBox1.SelectedIndex = -1 Then
                Exit Sub
            End If

            ' Builds the report through the same path as a mouse click. Clearing the text
            ' afterwards fires SetChars2, which sees the empty text and sets SelectedIndex to -1.
            ListBox1_Click("", e)
            tbCodigoS.Text = ""

            Exit Sub
        ElseIf e.KeyCode = Keys.Down Then
            ' Moving down selects the next item. Example: with 5 items and index 2 selected, i
            ' becomes 3, and 3 < 4 selects it. From index 3, i becomes 4, fails the test and is
            ' clamped to the last index, 4. Only the non-clamping branch updates cdb and cog.
            i = i + 1
            If i < ListBox1.Items.Count - 1 Then
                ListBox1.SetSelected(i, True)
                cdb = i    'will be used to put green hilite on selected UltraCombo1
                cog = ListBox1.SelectedItem     'Codigo
                Exit Sub
            Else
                i = ListBox1.Items.Count - 1
                ListBox1.SetSelected(i, True)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Moving up stops at the first item. From index 0, or with nothing selected, i drops
            ' below 0 and is clamped back to 0.
            i = i - 1
            If i > -1 Then
                ListBox1.SetSelected(i, True)
                cdb = i    'will be used to put green hilite on selected UltraCombo1
                cog = ListBox1.SelectedItem     'Codigo
                Exit Sub
            Else
                i = 0
                ListBox1.SetSelected(i, True)
            End If
        End If
    End Sub

#End Region

#Region " CALL : SetChars Para Buscar Parcialmente en textboxes y Listbox en Maintenance"
    ''' <summary>
    ''' Filters the typed characters and then prefix-searches ListBox1. It shares its search text
    ''' with SearchListbox through c.
    ''' </summary>
    Private Sub SetChars2(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodigoS.TextChanged
        'Esto es para buscar en textbox CON los caracteres
        If FlagStart = True Then
            Exit Sub
        End If

        StrLength = Len(sender.Text)

        If sender.text = "" Then

        Else
            'UNTIL INPUT CHAR IS # and Dash, THEN KEEP REMOVING IT
            For x = 1 To StrLength
                ' Allowed characters are the space, the ASCII range from comma through 9, and
                ' uppercase A-Z. The comma-to-9 range covers , - . / and the digits.
                c = Mid(sender.Text, CInt(x), 1)
                Select Case Asc(c)
                    Case Asc(" ")
                    Case Asc(",") To Asc("9")   '= comma and 0-9 and - sign
                    Case Asc("A") To Asc("Z")
                        'do nothing
                    Case Else
                        ' A rejected character is cut out at its position x. For example,
                        ' typing "AB3a" leaves "AB3". The caret is set to MaxLength, which places
                        ' it at the end. The assignment raises TextChanged again, so this handler
                        ' re-runs on the shortened text and this loop stops.
                        b = sender.text
                        sender.text = b.Remove(CInt(x) - 1, 1) 'remove past #
                        sender.SelectionStart = sender.MaxLength
                        Exit For
                End Select
            Next
        End If
        '-------------------------------------------------------------------------------------------
        c = sender.text
        If c = "" Then
            ListBox1.SelectedIndex = -1
        Else
            SearchListbox()
        End If
    End Sub

#End Region

#Region " CALL: SearchListbox (Para buscar dentro del Listbox cuando escribe)"
    '------------------------------------------------------------------------
    '      C = DATA THAT USER HAS PUT IN TEXTBOX FOR SEARCHING
    '      B1 = LISTBOX ITEM DATA
    ' Usando B1, cut a piece of the data that must be equal to SearchValue
    '-------------------------------------------------------------------------------------------
    Private Sub SearchListbox()

        ' Matching is by prefix, and the first matching item wins. Each item is cut to the length
        ' of c, and InStr can then succeed only when that cut equals c. For example, c = "12"
        ' against "105 X" and "123 Y" compares "10" and then "12", and selects index 1.
        ListBox1.SelectedIndex = -1

        For i As Integer = 0 To ListBox1.Items.Count - 1
            b1 = ListBox1.Items(i).ToString 'Data to Search 
            b1 = Mid(b1, 1, Len(c))   'Creates bit to Match
            If InStr(b1, c) > 0 Then
                ListBox1.SetSelected(i, True)
                Exit Sub
            End If
        Next

        'To ShowAll When c = ""
        ListBox1.SelectedIndex = -1

    End Sub
#End Region

#Region " CheckIfAnoYaExiste"
    '-------------------------------------------------------------------------------------------
    'ANTES DE SELECCIONAR ANO EN EL CB1 Y CB2 HAY QUE CHEQUEAR SI YA FUE SELECCIONADO
    'c = ano en LET1 Y  LET2
    '-------------------------------------------------------------------------------------------
    Private Sub CheckIfAnoYaExiste()

        ' Returns its result through answer. It stays at 90 when c is already in listAnos and is
        ' reset to 0 otherwise. The check is a linear scan.
        answer = 90
        For i = 0 To listAnos.Count - 1
            If listAnos(i) = c Then
                Exit Sub    'ALREADY EXIST
            End If
        Next
        answer = 0
    End Sub
#End Region

#Region " ListBox1 Click: (Arregla Grid1  y Grid5)"

    '------------------------------------------------------
    '  1st SIMPLE GRID WITH ANOS
    '------------------------------------------------------

    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click

        If FlagStart = True Then
            Exit Sub
        End If

        ' Val of an empty or non-numeric field is 0. The date-range report therefore runs only
        ' when both date fields start with a positive number, and otherwise the report for the
        ' selected years runs.
        If Val(mFechaI.Text) > 0 And Val(mFechaT.Text) > 0 Then
            MakeReportByDate()
        Else
            MakeReport()
        End If

    End Sub

#End Region

#Region " CALL: MakeReport"

    Private Sub MakeReport()

        ' Without a selected employee code there is nothing to load, so the routine stops here.
        Cod = ListBox1.SelectedItem

        If Cod = "" Then
            Exit Sub
        End If

        listAnos.Clear()

        ' The date fields are cleared so that the next click on the list takes the MakeReport path
        ' again.
        mFechaI.Text = ""
        mFechaT.Text = ""

        '-------------------------------------------------------------------------------------------
        sql = "SELECT DISTINCT FechaNm FROM Nominas WHERE CodigoNm=@Cod ORDER BY FechaNM DESC"
        Dim conDist As MySqlConnection = New MySqlConnection(ConnString)
        Dim comDist As MySqlCommand
        comDist = conDist.CreateCommand
        comDist.CommandText = sql
        ' The employee code is passed as a parameter instead of being joined into the SQL text.
        comDist.Parameters.AddWithValue("@Cod", Cod)
        Try
            conDist.Open()
            rd = comDist.ExecuteReader()

            While rd.Read
                ' The first four characters of each payroll date are taken as the year. For
                ' example, "20230115" gives "2023". Because the query sorts dates descending,
                ' listAnos holds the years newest first, and duplicates within a year are dropped
                ' through CheckIfAnoYaExiste.
                c = Mid(CStr(rd("FechaNM")), 1, 4)
                CheckIfAnoYaExiste()
                If answer = 0 Then
                    'not there, s adding it
                    listAnos.Add(c)
                End If
            End While
            rd.Close()
            conDist.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        Finally
            If rd IsNot Nothing Then rd.Close()
            conDist.Close()
        End Try

        'NOW THAT LISTANOS IS FILLED WITHOUT DOUBLES
        FlagStart = True

        ' While FlagStart is True, the guards in ListBox1_Click and SetChars2 skip any events
        ' raised during the refill. It is released only after ShowNominas.
        cb1.Items.Clear()
        cb2.Items.Clear()

        For i = 0 To listAnos.Count - 1
            cb1.Items.Add(listAnos(i))
            cb2.Items.Add(listAnos(i))
        Next

        If ck10.Checked Then
            '-----------------------------
            'CUSTOM DATES--- ANADIO ANTES DE LA VERSION 4.0.5 EL 09-13-2011
            '-----------------------------
            'Puso label del cb1 como desde
            'Puso label de cb2 como hasta

            cb1.Items.Clear()
            ' In custom-date mode each combo holds a single entry, afijoC or afijoT, and ac and at
            ' are not recalculated here.
            cb2.Items.Clear()
            'agrego default
            cb1.Items.Add(afijoC)
            cb2.Items.Add(afijoT)
            cb1.SelectedIndex = 0
            cb2.SelectedIndex = 0

        Else

            ' Restores the saved year indexes. Index 0 is the newest year. A saved index past the
            ' end of the list makes SelectedIndex throw, and the catch then falls back to 0. For
            ' example, a saved AnoComienza of 3 for an employee with two years selects index 0.
            Try
                If Compdata.AnoComienza = 0 Then
                    cb1.SelectedIndex = 0
                    cb2.SelectedIndex = 0
                    Compdata.AnoComienza = 0
                    Compdata.AnoTermina = 0
                Else
                    cb1.SelectedIndex = Compdata.AnoComienza
                    cb2.SelectedIndex = Compdata.AnoTermina
                End If
            Catch
                Try
                    cb1.SelectedIndex = 0
                    cb2.SelectedIndex = 0
                    Compdata.AnoComienza = 0
                    Compdata.AnoTermina = 0
                Catch
                    ' Index 0 can fail only when the combos are empty, meaning the employee has no
                    ' payroll years. In that case the error dialog is shown and the report is
                    ' abandoned, with FlagStart already released.
                    FlagStart = False
                    MsgId = "NoTieneNom"
                    ErrMsgDialog.ShowDialog()
                    Exit Sub
                End Try

            End Try

            ' Builds the inclusive date range from the selected years. For example, "2021" and
            ' "2023" give ac = "20210101" and at = "20231231". With both indexes at 0, the range
            ' covers only the newest year.
            ac = cb1.Items.Item(Compdata.AnoComienza) & "0101"
            at = cb2.Items.Item(Compdata.AnoTermina) & "1231"

        End If

110:    ShowNominas()

        ' Focus moves to the payroll grid, and FlagStart is released so that later list and search
        ' events are handled again.
        UltraGrid1.Focus()
        FlagStart = False

    End Sub


#End Region

#Region " CALL: Ultragrid2 Para Detail-forget all about grid3-that was just a big test"
    '------------------------------------------------------
    '  1st SIMPLE GRID WITH ANOMALIAS IN ROWS
    '------------------------------------------------------
    'colors alternating https://www.infragistics.com/community/forums/f/ultimate-ui-for-windows-forms/40989/ultragrid-row-color-banding-alternate-colors-for-rows
    Private Sub SetDetailGrid()

        ' Prepares UltraGrid2 as a read-only grid with no band header and alternating row colours.
        ' It then rebuilds dataTable2 as three Description/Data pairs of string columns. Clearing
        ' the columns and rows first lets the routine run again without piling up columns. Panel3
        ' is enabled only once this setup is done.
        Dim col As DataColumn
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim layout As UltraGridLayout

        layout = UltraGrid2.DisplayLayout
        Band = layout.Bands(0)

        Band.HeaderVisible = False
        Band.Override.AllowUpdate = DefaultableBoolean.False
        Band = Nothing

        layout.Override.RowSelectors = DefaultableBoolean.False
        layout.Override.RowAppearance.BackColor = Color.WhiteSmoke
        layout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        layout = Nothing

        dataTable2.Columns.Clear()
        dataTable2.Rows.Clear()
        col = New DataColumn()

        col = New DataColumn("Descripción A", GetType(String))
        dataTable2.Columns.Add(col)

        col = New DataColumn("Datos A", GetType(String))
        dataTable2.Columns.Add(col)

        col = New DataColumn("Descripción B", GetType(String))
        dataTable2.Columns.Add(col)

        col = New DataColumn("Datos B", GetType(String))
        dataTable2.Columns.Add(col)

        col = New DataColumn("Descripción C", GetType(String))
        dataTable2.Columns.Add(col)

        col = New DataColumn("Datos C", GetType(String))
        dataTable2.Columns.Add(col)

        col = Nothing
        Panel3.Enabled = True

    End Sub

#End Region

#Region " CALL: Ultragrid1 para meterle la columna de BENEVOLO - TRANS - aqui es que va como HIDDEN "

    ''' <summary>
    ''' Configures UltraGrid1 as a read-only, whole-row-select grid with right-aligned cells.
    ''' dataTable is emptied, bound and then rebuilt with columns, some of which depend on the
    ''' Compdata.Ana* flags.
    ''' </summary>
    Private Sub SetNominasGridReg()

        Dim col As DataColumn
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand

        Dim layout As UltraGridLayout

        layout = UltraGrid1.DisplayLayout
        Band = layout.Bands(0)

        Band.HeaderVisible = True
        ' At Load time nothing is selected yet, so the caption reads just "NOMINAS DE: ".
        Band.Header.Caption = "NOMINAS DE: " & ListBox1.SelectedItem
        Band.Header.Appearance.BackColor = Color.CornflowerBlue
        Band.Header.Appearance.ForeColor = Color.White


        Band = Nothing

        layout.Override.AllowUpdate = DefaultableBoolean.False
        layout.Override.RowSelectors = DefaultableBoolean.False
        layout.Override.CellClickAction = CellClickAction.RowSelect
        layout.Override.RowAppearance.BackColor = Color.WhiteSmoke
        layout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        layout.Override.CellAppearance.TextHAlign = HAlign.Right

        layout.Override.SelectedRowAppearance.BackColor = Color.LightYellow
        layout.Override.SelectedRowAppearance.ForeColor = Color.Black
        layout.Override.AllowRowSummaries = AllowRowSummaries.False
        layout = Nothing

        ' Clearing dataTable before binding lets this routine rebuild the column set when the Ana*
        ' flags change.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()

        UltraGrid1.Layouts.Clear()

        col = New DataColumn()

        ' All columns except Trans are strings, so the grid shows each value as the text put into
        ' the cell.
        col = New DataColumn("FecOMes", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("ColDep", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Cheque", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Salar/Sueld", GetType(String))
        dataTable.Columns.Add(col)

        If Compdata.AnaCom Then
            col = New DataColumn("Comis", GetType(String))
            dataTable.Columns.Add(col)
        End If

        If Compdata.AnaCon Then
            col = New DataColumn("Conc", GetType(String))
            dataTable.Columns.Add(col)
        End If

        If Compdata.AnaPro Then
            col = New DataColumn("Prop", GetType(String))
            dataTable.Columns.Add(col)
        End If

        col = New DataColumn("Vacac", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Enf", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Mat", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Bono", GetType(String))
        dataTable.Columns.Add(col)

        If Compdata.AnaPTr Then
            col = New DataColumn("Pago Trib", GetType(String))
            dataTable.Columns.Add(col)
        End If

        col = New DataColumn("Tot Pagos", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Seg Soc", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Inc Tax", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Incap", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("SChof", GetType(String))
        dataTable.Columns.Add(col)

        If Compdata.AnaDFi Then
            col = New DataColumn("Ded Fija", GetType(String))
            dataTable.Columns.Add(col)
        End If

        If Compdata.AnaDAd Then
            col = New DataColumn("Ded Adic", GetType(String))
            dataTable.Columns.Add(col)
        End If

        If Compdata.AnaODe Then
            col = New DataColumn("O. Ded", GetType(String))
            dataTable.Columns.Add(col)
        End If

        If Compdata.AnaPNr Then
            col = New DataColumn("P.No Trib", GetType(String))
            dataTable.Columns.Add(col)
        End If

        col = New DataColumn("Tot Neto", GetType(String))
        dataTable.Columns.Add(col)

        ' Trans is the only integer column. It is hidden further down.
        col = New DataColumn("Trans", GetType(Integer))
        dataTable.Columns.Add(col)

        col = Nothing

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

        Dim band2 As Infragistics.Win.UltraWinGrid.UltraGridBand
        band2 = UltraGrid1.DisplayLayout.Bands(0)

        ' The widths are set by position, and the optional columns shift those positions. For
        ' example, with AnaCom and AnaCon on, indexes 4 and 5 are Comis and Conc, while with every
        ' Ana* flag off index 4 is Vacac. Without the optional columns the table still has 15
        ' columns, so indexes 0 to 8 always exist. Only the first three columns override the
        ' default right alignment.
        band2.Columns(0).CellAppearance.TextHAlign = HAlign.Left
        band2.Columns(0).Width = 65

        band2.Columns(1).CellAppearance.TextHAlign = HAlign.Left
        band2.Columns(1).Width = 90

        band2.Columns(2).CellAppearance.TextHAlign = HAlign.Left
        band2.Columns(2).Width = 70

        band2.Columns(3).Width = 70

        band2.Columns(4).Width = 50

        band2.Columns(5).Width = 50

        band2.Columns(6).Width = 50

        band2.Columns(7).Width = 50

        band2.Columns(8).Width = 60

        ' Trans is looked up by name, so hiding it does not depend on which optional columns
        ' exist.
        band2.Columns("Trans").Hidden = True

        band2 = Nothing

    End Sub

#End Region

End Class
