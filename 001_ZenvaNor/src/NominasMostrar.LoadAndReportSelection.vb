Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Newtonsoft.Json
Imports System.Data.OleDb

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enabling ReSize1 once the window handle exists lets it act during the first layout; the
    ''' Activated handler switches it off again after its setup.
    ''' </summary>
    Private Sub MostrarNominas_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub
    Private Sub MostrarNominas_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated


        ' While FlagStart is True, ComboBox1_SelectedIndexChanged returns at once, so selection
        ' changes raised by GetDefaultOptions or ShowFechas do not rebuild the SQL or redraw a
        ' report.
        FlagStart = True

        UseForm = "MostrarNominas"
        DGrid = False
        GetDefaultOptions()
        ShowFechas()

        ' This setup runs on every activation, not only the first, and ends with ReSize1 disabled,
        ' FlagStart cleared and answer reset to 0.
        ReSize1.Enabled = False
        FlagStart = False
        answer = 0
        ' Returning to the form always leaves Panel2 hidden, whatever state it had when focus
        ' left.
        If (Panel2.Visible = True) Then Panel2.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub MostrarNominas_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        WindowState = FormWindowState.Maximized

        Panel1.Left = 3
        Panel1.Top = 53

        Panel2.Left = 3
        Panel2.Top = 42

        ListBox1.ColumnWidth = 80

        ' The panel is centred on half the form's size plus its position, and each Double result
        ' is rounded when assigned. For example, Width 1000, Left 0 and Panel3.Width 400 give 500
        ' + 0 - 200 = 300.
        Panel3.Left = Me.Width / 2 + Me.Left - Panel3.Width / 2
        Panel3.Top = Me.Height / 2 + Me.Top - Panel3.Height / 2

        Panel3.Top = Panel3.Top = 300
        Panel3.BringToFront()

        ' The window title shows the employer name held in sysDatos.sNombrePat instead of a fixed
        ' caption.
        Me.Text = sysDatos.sNombrePat

        ' With app styling off, both grids use only their own appearance settings, not any shared
        ' style library.
        UltraGrid1.UseAppStyling = False
        UltraGrid2.UseAppStyling = False

        setDetailGrid()


    End Sub
    Private Sub me_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape hides both floating panels and Label6 and calls resetGrid, so the screen goes
        ' back to its plain grid view.
        If e.KeyCode = Keys.Escape Then
            answer = 156
            Panel2.Visible = False
            Panel3.Visible = False
            answer = 0
            Label6.Visible = False
            resetGrid()
        End If
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If (FlagStart = True) Then Exit Sub
        ' When rb6 is checked, the query comes from SqlReportByArchivoEmp; otherwise it comes from
        ' SetSqlForReport. The SQL is always set before ReportSelection runs, so the chosen report
        ' reads the new query.
        If (rb6.Checked = True) Then
            SqlReportByArchivoEmp()
        Else
            SetSqlForReport()
        End If
        ReportSelection()
    End Sub

    ''' <summary>
    ''' Each combo index maps to one report: 0 regular pay, 1 withholdings, 2 hours, 3 checks, 4
    ''' payments and deductions. Any other index, such as -1 when nothing is selected, shows no
    ''' report, but the grid still gets focus.
    ''' </summary>
    Private Sub ReportSelection()
        If (ComboBox1.SelectedIndex = 0) Then ShowRegularRep()
        If (ComboBox1.SelectedIndex = 1) Then ShowRegularFA()
        If (ComboBox1.SelectedIndex = 2) Then ShowRegularHoras()
        If (ComboBox1.SelectedIndex = 3) Then ShowRegularCheques()
        If (ComboBox1.SelectedIndex = 4) Then ShoPagosYDeducciones()
        UltraGrid1.Focus()
    End Sub


End Class
