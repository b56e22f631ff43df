Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector

Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The resizer is switched on as soon as the window handle exists, and the Activated handler
    ''' switches it off again once the years have been loaded.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, not just once. Each time, the payroll
    ''' date range is queried again and ComboBox1 is rebuilt; a year the user had chosen is chosen
    ''' again and put back in AnoInUse, else the newest year is selected. UseForm
    ''' gets this same fixed value in both modes, and FlagStart is True only while the reload runs.
    ''' </summary>
    Private Sub _Activated(sender As Object, e As EventArgs) Handles Me.Activated
        FlagStart = True
        UseForm = "EmpleadosVacEnf"
        Dim Ano As Object = ComboBox1.SelectedItem
        GetAnoMasReciente()
        If Ano IsNot Nothing AndAlso ComboBox1.Items.Contains(Ano) Then ComboBox1.SelectedItem = Ano : AnoInUse = Ano

        ReSize1.Enabled = False
        FlagStart = False
        answer = 0
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' FlagM selects the screen's mode: 1 shows vacation and sick leave, 2 shows Christmas bonus.
    ''' Label1 and ub8 are hidden first, so they appear only in mode 1.
    ''' </summary>
    Private Sub _Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        Me.Text = SysDatos.sNombrePat

        Label1.Visible = False : ub8.Visible = False

        FillLbCodigos()

        If FlagM = 1 Then
            Label10.Text = "Vacaciones y Enfermedad"
            Label1.Visible = True : ub8.Visible = True

            SetGridVac()
            tbCodigo.Focus()
        End If
        If FlagM = 2 Then
            ub6.Visible = True
            Label10.Text = "Bono de Navidad"
            Panel1.Visible = True

            SetGridBono()
            ck1.Visible = True
            ck2.Visible = True
            ' The combo is filled by GetAnoMasReciente, which runs from Activated after Load. So
            ' at this point AnoInUse holds whatever value it already had.
            ComboBox1.Text = AnoInUse
            ComboBox1.Focus()
            SetValor10SegunAno()
        End If
        ' ub2 is moved onto ub3's position, so the two buttons share one spot on the panel.
        ub2.Location = ub3.Location
    End Sub

    ''' <summary>
    ''' The message is the same fixed text whatever year is chosen, and ck3 is always hidden here.
    ''' </summary>
    Private Sub SetValor10SegunAno()

        valor10 = "Bono: 700 hrs para empleados anteriores al 01/26/2017; 1,350 hrs desde esa fecha."
        ck3.Visible = False

    End Sub
    Private Sub me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            UltraGrid1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reads the earliest and latest FechaNM in Nominas and fills ComboBox1 with every year between
    ''' them, newest first. It also records the newest year in AnoInUse and the full dates in
    ''' FechaMasReciente and FechaMasVieja.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim Conn As New MySqlConnection
            Dim comd As MySqlCommand
            Conn.ConnectionString = ConnString
            comd = Conn.CreateCommand
            With comd
                .CommandText = "SELECT Min(FechaNM) AS FechaMenor, Max(FechaNM) AS FechaMayor FROM Nominas"
            End With
            Conn.Open()
            rd = comd.ExecuteReader

            Try
                rd.Read()

                ' If Nominas has no rows, Max returns NULL and CStr throws. Execution then lands
                ' in the Catch, which shows the message, sets answer to 255 and leaves ComboBox1
                ' and FontDef untouched.
                FechaMasReciente = CStr(rd.Item("FechaMayor"))
                ' Taking the first four characters as the year assumes the stored date text starts
                ' with a four-digit year, for example "2023-05-01" gives "2023".
                AnoInUse = Mid(FechaMasReciente, 1, 4)
                FechaMasVieja = CStr(rd.Item("FechaMenor"))

                rd.Close()
                Conn.Close()
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
                rd.Close()
                Conn.Close()
                Exit Sub
            End Try

            valor1 = Mid(FechaMasReciente, 1, 4)
            valor2 = Mid(FechaMasVieja, 1, 4)

            ComboBox1.Items.Clear()
            Dim ano = AnoInUse
            ' The strings are compared as numbers. With a newest year of 2023 and an oldest of
            ' 2020, the loop adds 2023, 2022, 2021 and 2020, then stops when ano reaches 2019.
            While ano > valor2 - 1
                ComboBox1.Items.Add(ano)
                ano = ano - 1
            End While
            ' Index 0 is always the newest year because the loop counts down from AnoInUse.
            ComboBox1.SelectedIndex = 0

        FontDef = New Font(Compdata.CkFuentes, Compdata.CkPitchs)

    End Sub

    ''' <summary>
    ''' When UnSolo is set, focus goes back to the code box even while the mouse is over the grid.
    ''' Otherwise the code list is hidden so that it does not cover the grid.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnter(sender As Object, e As EventArgs) Handles UltraGrid1.MouseEnter
        If UnSolo Then
            tbCodigo.Focus()
        Else
            If Not UnSolo Then
                lbCodigos.Visible = False
            End If
            UltraGrid1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Outside UnSolo, a click toggles the code list. In UnSolo, every click shows the list and
    ''' clears the typed code.
    ''' </summary>
    Private Sub tbCodigo_Click(sender As Object, e As EventArgs) Handles tbCodigo.Click
        If Not UnSolo Then
            If lbCodigos.Visible Then
                lbCodigos.Visible = False
                Exit Sub
            End If
        End If
        lbCodigos.Visible = True
        tbCodigo.Text = ""
    End Sub
    Private Sub tbCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbCodigo.KeyPress
        lbCodigos.Visible = True
    End Sub
    ''' <summary>
    ''' Type-ahead search over lbCodigos. Ordinary keys select the first code that starts with the
    ''' typed text, and Enter (13) or Tab (9) commits the last match stored in cog.
    ''' </summary>
    Private Sub tbCodigo_KeyUp(sender As Object, e As KeyEventArgs) Handles tbCodigo.KeyUp
        If tbCodigo.Text = "" Then Exit Sub

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then

            ' cog is empty when the last typed text matched nothing. In that case Enter clears the
            ' list selection instead of loading an employee.
            If cog <> "" Then
                CodigoEnUso = cog
                tbCodigo.Text = cog
                ' r receives the list index of the committed code before SetCodigoToShow runs.
                r = lbCodigos.SelectedIndex
                SetCodigoToShow()
            Else
                lbCodigos.SelectedIndex = -1
            End If

        Else
            If lbCodigos.Items.Count > 0 Then lbCodigos.SetSelected(0, False)
            valx = Len(tbCodigo.Text)
            If lbCodigos.Items.Count - 1 > -1 Then
                ' Example: typing "12" against the items "105", "123", "127" deselects "105",
                ' selects "123" and sets cog to "123". The method then stops at that first match.
                For i = 0 To lbCodigos.Items.Count - 1
                    lbCodigos.SetSelected(i, False)

                    c = lbCodigos.Items(i).ToString()
                    If Mid(c, 1, CInt(valx)) = tbCodigo.Text Then
                        lbCodigos.SetSelected(i, True)
                        cog = c
                        Exit Sub
                    End If
                Next

                cog = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' While the grid has no rows, clicking a code loads that one employee for the current mode.
    ''' Once rows exist, the click goes through SetCodigoToShow instead.
    ''' </summary>
    Private Sub lbCodigos_Click(sender As Object, e As EventArgs) Handles lbCodigos.Click
        If UltraGrid1.Rows.Count = 0 Then
            If FlagM = 1 Then
                ShowOneEmpleadoVac()
                Exit Sub
            End If
            If FlagM = 2 Then
                ShowOneEmpleadoBono()
                Exit Sub
            End If
        End If
        SetCodigoToShow()
    End Sub
    ''' <summary>
    ''' Configures band 0 as a read-only, row-select grid with alternating row colors. It then
    ''' rebuilds dataTable with six text columns for each bonus payment.
    ''' </summary>
    Private Sub SetGridBonoUnoSolo()
        Dim col As DataColumn

        With UltraGrid1.DisplayLayout.Bands(0)
            .HeaderVisible = True
            .Header.Caption = "BONO NAVIDAD"
            .Header.Appearance.BackColor = Color.CornflowerBlue
            .Header.Appearance.ForeColor = Color.White
            .Override.AllowUpdate = DefaultableBoolean.False
        End With

        With UltraGrid1.DisplayLayout
            'PROPIEDADES GENERALES
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False

            'COLOREANDO LA FILAS 
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(&HFE, &HE4, &HD1)
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.CellAppearance.TextVAlign = VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With

        ' Both columns and rows are cleared and the grid is rebound before the new columns are
        ' added. This means a previous layout, for example the vacation grid, leaves no columns
        ' behind.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        col = New DataColumn
        'COLUMNAS
        col = New DataColumn("Fecha Pago", GetType(System.String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Departamento", GetType(System.String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Proyecto", GetType(System.String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Número Cheque", GetType(System.String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Comentario", GetType(System.String))
        dataTable.Columns.Add(col)

        ' The bonus amount is stored as text, so the grid's right alignment is the only thing that
        ' lines up the figures.
        col = New DataColumn("Pago Bono", GetType(System.String))
        dataTable.Columns.Add(col)


        col = Nothing

        ' The auto-resize is overridden by the fixed widths below. Those widths address columns by
        ' index, so they must follow the order in which the columns were added above.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Center
            .Columns(0).Width = 80
            .Columns(1).CellAppearance.TextHAlign = HAlign.Center
            .Columns(1).Width = 120
            .Columns(2).CellAppearance.TextHAlign = HAlign.Center
            .Columns(2).Width = 120
            .Columns(3).CellAppearance.TextHAlign = HAlign.Center
            .Columns(3).Width = 80
            .Columns(4).CellAppearance.TextHAlign = HAlign.Left
            .Columns(4).Width = 200
            .Columns(5).CellAppearance.TextHAlign = HAlign.Right
            .Columns(5).Width = 180
        End With


    End Sub
End Class
