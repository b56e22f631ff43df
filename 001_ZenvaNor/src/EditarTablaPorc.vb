Option Explicit On
Option Infer On

Imports System.Math
Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

''' <summary>
''' Loads the PMDat table of yearly deduction rates into an editable grid, lets the user change, add
''' or delete rows, and writes the whole grid back to the database. When the form is shown,
''' SetDatosPorcGrid rebuilds the eleven string columns of dataTable, then FillTableGrid reads each
''' PMDat row into shared values that FillOneLine formats as one grid row. The reset button refills
''' the grid from a list returned by NomProcess instead. Grid events set Flage when rows are edited
''' or deleted, and the main-screen button checks it before leaving. Saving first checks that no
''' cell is blank, then deletes every PMDat row and inserts one row per grid row, so the grid's
''' contents become the whole saved table.
''' </summary>
Public Class EditarTablaPorc

    ''' <summary>
    ''' Read once when the form is constructed; FillTableGrid and SaveNewPorcientos each open their
    ''' own connection with it.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' Bound to UltraGrid1. Every column is a string, so numbers are kept as formatted text and
    ''' converted back with CDec only when saving.
    ''' </summary>
    Private dataTable As New DataTable("Mostrar Datos Empleados")
    ''' <summary>
    ''' Hold the ten numeric cells (grid columns 1 through 10, in order) of the row
    ''' SaveNewPorcientos is currently inserting.
    ''' </summary>
    Private p01 As Decimal, p02 As Decimal, p03 As Decimal, p04 As Decimal, p05 As Decimal, p06 As Decimal, p07 As Decimal, p08 As Decimal, p09 As Decimal, p10 As Decimal
    Private Flage As Boolean        'Indica que algo cambió en el grid para guardarlo o no
    ''' <summary>
    ''' When True, FillOneLine adds a row even if f is empty. The loaders set it False so rows
    ''' without a date are skipped; ResetPorciento sets it True.
    ''' </summary>
    Private Flgs As Boolean = False
    Private yfix As Integer = 1994  'Utilizada para saltarla y que no detecte los cambios

    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated

        ' ReSize1 is enabled only once the window handle exists.
        ReSize1.Enabled = True

    End Sub

    Private Sub EditarTablaPorc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.WindowState = FormWindowState.Maximized

        ' Order matters: FillTableGrid adds rows to dataTable, and those rows need the columns
        ' that SetDatosPorcGrid creates.
        SetDatosPorcGrid()
        FillTableGrid()

        Cursor = Cursors.Default
        Text = SysDatos.sNombrePat

    End Sub

    ''' <summary>
    ''' Selects every row and deletes them; passing False suppresses the grid's built-in
    ''' confirmation prompt.
    ''' </summary>
    Private Sub ClearGrid()

        UltraGrid1.Selected.Rows.AddRange(CType(UltraGrid1.Rows.All, UltraGridRow()))
        UltraGrid1.DeleteSelectedRows(False)

    End Sub

    ''' <summary>
    ''' Resets the grid's look and the DataTable schema. Column positions 0 to 10 set here are the
    ''' indexes that BeforeCellDeactivate (0 and 8), SaveNewPorcientos (1 to 10) and the alignment
    ''' block below depend on.
    ''' </summary>
    Private Sub SetDatosPorcGrid()

        ' Unbinds the grid first, so clearing the table's columns below happens while no grid is
        ' bound to it.
        UltraGrid1.DataSource = Nothing
        Dim cData As DataColumn
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "TABLA DE PORCIENTOS"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
            End With

            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True

            'Propiedades generales del grid
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            .Override.RowSelectorAppearance.BackColor = Color.Orange
            .Override.RowSelectorAppearance.BackColor2 = Color.DarkOrange
            .Override.RowSelectorAppearance.BackGradientStyle = CType(14, Infragistics.Win.GradientStyle)
            .Override.SelectedRowAppearance.BackColor = Color.Tomato
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)

        End With

        ' Clears both the schema and the rows, so calling this again (as a reset does) starts from
        ' an empty table and discards any unsaved rows.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        ' The empty table is bound before its columns are added; the band then picks up the
        ' columns as they are added, which lets Columns(0) to Columns(10) be styled below.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        cData = New DataColumn()
        'Ahora añadimos los encabezados a las columnas de la tabla
        cData = New DataColumn("Fecha Ent", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("SSoc Emp", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("SSoc Pat", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Medi Emp", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Medi Pat", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Inca Emp", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Inca Pat", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)

        cData = New DataColumn("Seg Chof", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Max SSoc", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Max Desem", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)
        cData = New DataColumn("Max Incap", System.Type.GetType("System.String"))
        dataTable.Columns.Add(cData)

        ' The date column is left-aligned and all rate and maximum columns are right-aligned.
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(10).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        End With

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

    End Sub

    ''' <summary>
    ''' Reads every PMDat row with no ORDER BY, so the grid shows rows in the order the server
    ''' returns them. Each field is copied into its shared variable only when it is not DBNull, so a
    ''' NULL column keeps the value from the previous row. Percentages go through Val and CDec.
    ''' Maximums go through FormatNumber(…, 2) first, which rounds them; for example, 123.456
    ''' becomes "123.46" and then 123.46.
    ''' </summary>
    Private Sub FillTableGrid()

        ' Keeps answer away from 112, so InitializeRow does not take its early exit while the rows
        ' are being bound.
        answer = 0

        ' Open connection.
        Dim connection1 As MySqlConnection = New MySqlConnection(ConnString)
        Dim command As MySqlCommand = connection1.CreateCommand()
        Dim reader As MySqlDataReader
        command.CommandText = "SELECT * FROM PMDat"
        connection1.Open()
        reader = command.ExecuteReader()

        While reader.Read
            If Not IsDBNull(reader.Item("PMFecha")) Then
                ' PMFecha is expected as yyyymmdd text; FillOneLine slices it into mm/dd/yyyy.
                f = CStr(reader.Item("PMFecha"))
                pYear = f
            End If
            If Not IsDBNull(reader.Item("PMPssE")) Then
                pSSoEmp = CDec(Val(reader.Item("PMPssE")))
            End If
            If Not IsDBNull(reader.Item("PMPssP")) Then
                pSSoPat = CDec(Val(reader.Item("PMPssP")))
            End If
            If Not IsDBNull(reader.Item("PMPMeE")) Then
                pMedEmp = CDec(Val(reader.Item("PMPMeE")))
            End If
            If Not IsDBNull(reader.Item("PMPMeP")) Then
                pMedPat = CDec(Val(reader.Item("PMPMeP")))
            End If
            If Not IsDBNull(reader.Item("PMPIcE")) Then
                pIncEmp = CDec(Val(reader.Item("PMPIcE")))
            End If
            If Not IsDBNull(reader.Item("PMPIcP")) Then
                pIncPat = CDec(Val(reader.Item("PMPIcP")))
            End If
            If Not IsDBNull(reader.Item("PMPSch")) Then
                pSchEmp = CDec(Val(reader.Item("PMPSch")))
            End If
            If Not IsDBNull(reader.Item("PMMSSo")) Then
                pMaxSSo = CDec(FormatNumber(reader.Item("PMMSSo"), 2))
            End If
            If Not IsDBNull(reader.Item("PMMDes")) Then
                pMaxDes = CDec(FormatNumber(reader.Item("PMMDes"), 2))
            End If
            If Not IsDBNull(reader.Item("PMMInc")) Then
                pMaxInc = CDec(FormatNumber(reader.Item("PMMInc"), 2))
            End If

            ' With Flgs False, a row whose f is empty is skipped by FillOneLine.
            Flgs = False
            FillOneLine()

        End While

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()

        ' Makes the last row active, so the user lands on the bottom of the table.
        If UltraGrid1.Rows.Count > 0 Then
            UltraGrid1.ActiveRow = UltraGrid1.Rows(UltraGrid1.Rows.Count - 1)
            UltraGrid1.ActiveRow.Activated = True
        End If

        reader.Close()
        connection1.Close()

    End Sub

    ''' <summary>
    ''' Does the same job as FillTableGrid, but takes its values from a list of PMDatRow. There are
    ''' no DBNull checks here, so every field of each row is assigned before FillOneLine runs.
    ''' </summary>
    Private Sub FillGridDesdeLista(ByVal Lista As List(Of NomProcess.PMDatRow))

        ' Only the rows are cleared; the columns from SetDatosPorcGrid are kept.
        dataTable.Rows.Clear()

        For Each Row In Lista

            f = Row.PMFecha
            pYear = f
            pSSoEmp = New Decimal(Row.PMPssE)
            pSSoPat = New Decimal(Row.PMPssP)
            pMedEmp = New Decimal(Row.PMPMeE)
            pMedPat = New Decimal(Row.PMPMeP)
            pIncEmp = New Decimal(Row.PMPIcE)
            pIncPat = New Decimal(Row.PMPIcP)
            pSchEmp = New Decimal(Row.PMPSch)
            pMaxSSo = CDec((FormatNumber(Row.PMMSSo, 2)))
            pMaxDes = CDec((FormatNumber(Row.PMMDes, 2)))
            pMaxInc = CDec((FormatNumber(Row.PMMInc, 2)))

            Flgs = False
            FillOneLine()

        Next

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()

        If UltraGrid1.Rows.Count > 0 Then
            UltraGrid1.ActiveRow = UltraGrid1.Rows(UltraGrid1.Rows.Count - 1)
            UltraGrid1.ActiveRow.Activated = True
        End If

    End Sub

    ''' <summary>
    ''' Formats the shared values into a new DataRow using the current culture. The six percentages
    ''' get four decimals (for example, 6.2 becomes "6.2000"). The chauffeur rate and the three
    ''' maximums get two decimals with grouping (for example, 160200 becomes "160,200.00").
    ''' </summary>
    Private Sub FillOneLine()

        ' A row is skipped only when it is not forced by Flgs and f is empty.
        If Flgs = False And f = "" Then Exit Sub

        Dim newRow As DataRow = dataTable.NewRow

        ' Turns yyyymmdd into mm/dd/yyyy; for example, "20240315" becomes "03/15/2024".
        ' SaveNewPorcientos reverses this slicing.
        newRow("Fecha Ent") = Mid(pYear, 5, 2) & "/" & Mid(pYear, 7, 2) & "/" & Mid(pYear, 1, 4)
        newRow("SSoc Emp") = FormatNumber(pSSoEmp, 4)
        newRow("SSoc Pat") = FormatNumber(pSSoPat, 4)
        newRow("Medi Emp") = FormatNumber(pMedEmp, 4)
        newRow("Medi Pat") = FormatNumber(pMedPat, 4)
        newRow("Inca Emp") = FormatNumber(pIncEmp, 4)
        newRow("Inca Pat") = FormatNumber(pIncPat, 4)

        newRow("Seg Chof") = FormatNumber(pSchEmp, 2)
        newRow("Max SSoc") = FormatNumber(pMaxSSo, 2)
        newRow("Max Desem") = FormatNumber(pMaxDes, 2)
        newRow("Max Incap") = FormatNumber(pMaxInc, 2)

        dataTable.Rows.Add(newRow)

    End Sub

    ''' <summary>
    ''' Marks the grid as changed, rebuilds it, and then, for each year from 1995 to 2026, sets
    ''' pYear, calls TablaPorcientosAnuales and appends a row with FillOneLine. The grid changes but
    ''' the database does not until the rows are saved.
    ''' </summary>
    Private Sub ResetPorciento()

        Flage = True
        ' Forces FillOneLine to add every row, because f is not set anywhere in this routine.
        Flgs = True

        SetDatosPorcGrid()

        ' The years go in ascending order, so the last row, which ub4_Click copies as its
        ' template, is the latest year.
        pYear = 1995
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 1996
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 1997
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 1998
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 1999
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2000
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2001
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2002
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2003
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2004
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2005
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2006
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2007
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2008
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2009
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2010
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2011
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2012
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2013
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2014
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2015
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2016
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2017
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2018
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2019
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2020
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2021
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2022
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2023
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2024
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2025
        TablaPorcientosAnuales()
        FillOneLine()

        pYear = 2026
        TablaPorcientosAnuales()
        FillOneLine()

    End Sub

    ''' <summary>
    ''' Removes all PMDat rows through ExecuteSQLCmd, then inserts one row per grid row on a
    ''' separate connection, reusing one command. Every value cell is converted before the delete.
    ''' No transaction covers both the delete and the inserts, so if an insert fails partway, PMDat
    ''' keeps only the rows inserted before the failure.
    ''' </summary>
    Private Sub SaveNewPorcientos()

        ' Every value cell is converted before anything is deleted, so text that CDec rejects
        ' leaves PMDat untouched.
        For Each urow As UltraGridRow In UltraGrid1.Rows
            For col As Integer = 1 To 10
                p01 = CDec(urow.Cells.Item(col).Value)
            Next
        Next

        sql = "DELETE FROM PMDat"
        ExecuteSQLCmd(sql)

        Using connection As New MySqlConnection(ConnString)
        connection.Open()
        Dim command As MySqlCommand = connection.CreateCommand()

        For i = 0 To UltraGrid1.Rows.Count - 1
            ' Cell values are formatted strings; CDec parses text such as "160,200.00" using the
            ' current culture.
            f = CStr(UltraGrid1.Rows(i).Cells.Item(0).Value)
            p01 = CDec(UltraGrid1.Rows(i).Cells.Item(1).Value)
            p02 = CDec(UltraGrid1.Rows(i).Cells.Item(2).Value)
            p03 = CDec(UltraGrid1.Rows(i).Cells.Item(3).Value)
            p04 = CDec(UltraGrid1.Rows(i).Cells.Item(4).Value)
            p05 = CDec(UltraGrid1.Rows(i).Cells.Item(5).Value)
            p06 = CDec(UltraGrid1.Rows(i).Cells.Item(6).Value)
            p07 = CDec(UltraGrid1.Rows(i).Cells.Item(7).Value)
            p08 = CDec(UltraGrid1.Rows(i).Cells.Item(8).Value)
            p09 = CDec(UltraGrid1.Rows(i).Cells.Item(9).Value)
            p10 = CDec(UltraGrid1.Rows(i).Cells.Item(10).Value)

            ' Turns mm/dd/yyyy back into yyyymmdd; for example, "03/15/2024" becomes "2024" & "03"
            ' & "15", giving "20240315", the form FillOneLine reads.
            f = Mid(f, 7, 4) & Mid(f, 1, 2) & Mid(f, 4, 2)

            ' PDesEst and PDesFed are written as the same literals on every row; they do not come
            ' from the grid. Grid columns 7 to 10 map to PMPSch, PMMSSo, PMMDes and PMMInc.
            sql = "INSERT INTO PMDat (PMFecha, PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc)" _
                  & " VALUES(@f,@p01,@p02,@p03,@p04,@p05,@p06,5.400,0.008,@p07,@p08,@p09,@p10)"

            command.CommandText = sql
            ' The command is reused for every row, so the parameters are cleared first; otherwise
            ' AddWithValue would add the same names again.
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@f", f)
            command.Parameters.AddWithValue("@p01", p01)
            command.Parameters.AddWithValue("@p02", p02)
            command.Parameters.AddWithValue("@p03", p03)
            command.Parameters.AddWithValue("@p04", p04)
            command.Parameters.AddWithValue("@p05", p05)
            command.Parameters.AddWithValue("@p06", p06)
            command.Parameters.AddWithValue("@p07", p07)
            command.Parameters.AddWithValue("@p08", p08)
            command.Parameters.AddWithValue("@p09", p09)
            command.Parameters.AddWithValue("@p10", p10)
            command.ExecuteNonQuery()

        Next
        connection.Close()
        End Using

    End Sub

#Region "Eventos de la grilla"
    ''' <summary>
    ''' Sets up printing: landscape pages, margins in hundredths of an inch, and the table scaled to
    ''' one page wide. The header shows the company name from SysDatos.sNombrePat, and the footer's
    ''' &lt;#&gt; token is replaced by the page number.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint

        valor = SysDatos.sNombrePat
        e.PrintDocument.DocumentName = "Mostrar Datos Empleados"

        ' Use the 'PrintDocument' property of the event argument 'e', to specify 
        ' document level settings like landscape, margins etc.
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 25
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With


        ' Set the fit width to avoid clipping
        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1

            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed

            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed

            .ClippingOverride = ClippingOverride.Yes
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent

        End With

    End Sub

    ''' <summary>
    ''' Runs as each row is initialized and resets the row's cell back color, unless answer is 112.
    ''' Any exception thrown here is swallowed.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow


        Try
            If answer = 112 Then
                Exit Sub
            End If


            e.Row.CellAppearance.BackColor = Color.Transparent

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Checks a cell as the user leaves it. In column 0, a blank date is allowed here, because
    ''' VerifyRows blocks it at save time. An invalid date clears the cell and cancels leaving it. A
    ''' valid date is replaced by the text fecha2 returned from FechaVerifyNm27. In column 8 (Max
    ''' SSoc), numeric text is rewritten to two decimals with grouping, for example "160200" becomes
    ''' "160,200.00".
    ''' </summary>
    Private Sub UltraGrid1_BeforeCellDeactivate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.BeforeCellDeactivate
        Dim ugCell As UltraGridCell = UltraGrid1.ActiveCell
        Dim fecha2 As String

        If ugCell Is Nothing Then Exit Sub


        Select Case ugCell.Column.Index
            Case 0  'Si se tiene que editar que esto sea lo primero y debe retornar False si la fecha no vale
                If Trim(ugCell.Text) = "" Then Exit Sub

                If Not FechaVerifyNm27(ugCell.Text, DateFormatNm27.IngSlash, fecha2) Then
                    ugCell.Value = ""
                    e.Cancel = True

                    ' Queued with BeginInvoke, so the grid action runs after this event handler
                    ' has returned rather than inside it.
                    Me.BeginInvoke(Sub() UltraGrid1.PerformAction(CType(24, UltraGridAction)))

                Else
                    ugCell.Value = fecha2
                End If

            Case 8
                If Trim(ugCell.Text) = "" Then Exit Sub
                ' Non-numeric text is left as typed; it fails only later, when SaveNewPorcientos
                ' converts it with CDec.
                If Not IsNumeric(ugCell.Text) Then Exit Sub
                ugCell.Value = Format(CDbl(ugCell.Text), "#,##0.00")
        End Select

    End Sub

    ''' <summary>
    ''' Replaces the grid's own delete prompt with the application's dialog. An answer of 1 cancels
    ''' the delete; any other answer lets it go ahead and marks the grid as changed.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        MsgId = "SeguroBorrarFila"
        ShowErrorDialog(Me)
        If answer = 1 Then
            e.Cancel = True
        Else
            Flage = True
        End If

    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Flage = True
    End Sub

    ''' <summary>
    ''' Fires on every edit inside a cell, so even typing that is later undone marks the grid as
    ''' changed.
    ''' </summary>
    Private Sub UltraGrid1_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellChange
        Flage = True
    End Sub

#End Region

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        ' Opens the reference page in the default browser.
        System.Diagnostics.Process.Start("http://www.payroll-vendor.example/Maximos")
    End Sub

    ''' <summary>
    ''' Returns False at the first DBNull or blank cell, scanning row by row; it also makes that
    ''' cell active so the user sees where it is and shows a message. An empty grid passes, so
    ''' saving it deletes every PMDat row.
    ''' </summary>
    Private Function VerifyRows() As Boolean

        For Each urow As UltraGridRow In UltraGrid1.Rows
            For Each cell As UltraGridCell In urow.Cells
                If IsDBNull(cell.Value) OrElse Trim(cell.Text) = "" Then
                    UltraGrid1.ActiveRow = urow
                    UltraGrid1.ActiveCell = cell
                    MsgId = "TablaPorcLineaVacia"
                    ShowErrorDialog(Me)
                    Return False
                End If
            Next
        Next

        Return True

    End Function

    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        ' If there are unsaved changes, the user is asked first; an answer of 1 keeps this form
        ' open. Otherwise the main screen is brought forward, and this form is not closed.
        If Flage = True Then
            MsgId = "HuboCambiosPorc"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then Exit Sub
        End If
        MainScreen.BringToFront()
        MainScreen.Activate()

    End Sub

    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click

        ' Cleared only once the download has succeeded, and set True again after the grid has
        ' been refilled from the downloaded list.

        ' Portal access is checked before the user is asked to confirm, so the confirmation only
        ' appears when a download can be tried.
        If Not AutoUpdate.HasPortalAccess(1000) Then
            MsgId = "NoInternet"
            ShowErrorDialog(Me)
            Return
        End If

        MsgId = "SeguroResetTodoTablaPorc"
        ShowErrorDialog(Me)
        If answer = 1 Then Exit Sub    'no

        ' A Nothing result means the download failed; the grid has not been touched at that point.
        Dim TempPMDatList = NomProcess.RestaurarPMDatDesdeInternet()

        If TempPMDatList Is Nothing Then
            MsgId = "ErrorIndefinidoTablaPorc"
            ShowErrorDialog(Me)
            Return
        End If

        ' The grid and its schema are rebuilt before the list is loaded; the database stays
        ' unchanged until "Salvar Cambios" is pressed.
        Flage = False
        SetDatosPorcGrid()
        FillGridDesdeLista(TempPMDatList)

        Me.Cursor = Cursors.Default

        Flage = True

        MsgId = "ResetPorcientosOK"
        ShowErrorDialog(Me)

    End Sub

    ''' <summary>
    ''' Applies the same two-decimal formatting that BeforeCellDeactivate would, because the Max
    ''' SSoc cell may still be active when the button is clicked. After that, the rows are checked
    ''' and then saved.
    ''' </summary>
    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click

        If UltraGrid1.ActiveCell IsNot Nothing AndAlso UltraGrid1.ActiveCell.Column.Index = 8 Then
            If IsNumeric(UltraGrid1.ActiveCell.Text) Then
                UltraGrid1.ActiveCell.Value = Format(CDbl(UltraGrid1.ActiveCell.Text), "#,##0.00")
                UltraGrid1.PerformAction(CType(44, UltraGridAction))
                UltraGrid1.Refresh()
            End If
        End If

        ' A blank cell stops the save before anything is deleted or written.
        If VerifyRows() = False Then Exit Sub

        SaveNewPorcientos()
        ' Cleared only after SaveNewPorcientos has returned without throwing.
        Flage = False
        MsgId = "CambiosTablaPorcCompletado"
        ShowErrorDialog(Me)

    End Sub

    ''' <summary>
    ''' Appends a row for January 1 of the year after the last row's year, copying the last row's
    ''' values. For example, "01/01/2024" gives "2024" from characters 7 to 10, so the new date is
    ''' "01/01/2025". Does nothing when the grid is empty.
    ''' </summary>
    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click

        Dim i As Integer
        Dim dir As UltraGridRow

        If UltraGrid1.Rows.Count = 0 Then Exit Sub

        dir = UltraGrid1.Rows(UltraGrid1.Rows.Count - 1)
        ' Reads the year from positions 7 to 10 of the mm/dd/yyyy text; CInt throws if those
        ' characters are not numeric.
        i = CInt(Mid(dir.Cells.Item("Fecha Ent").Value.ToString, 7, 4))

        Dim newrow As DataRow = dataTable.NewRow
        newrow("Fecha Ent") = "01/01/" & (i + 1).ToString
        newrow("SSoc Emp") = dir.Cells.Item("SSoc Emp").Value
        newrow("SSoc Pat") = dir.Cells.Item("SSoc Pat").Value
        newrow("Medi Emp") = dir.Cells.Item("Medi Emp").Value
        newrow("Medi Pat") = dir.Cells.Item("Medi Pat").Value
        newrow("Inca Emp") = dir.Cells.Item("Inca Emp").Value
        newrow("Inca Pat") = dir.Cells.Item("Inca Pat").Value


        newrow("Seg Chof") = dir.Cells.Item("Seg Chof").Value
        ' Left blank, so VerifyRows blocks saving until the user types the new year's maximum.
        newrow("Max SSoc") = ""
        newrow("Max Desem") = dir.Cells.Item("Max Desem").Value
        newrow("Max Incap") = dir.Cells.Item("Max Incap").Value

        dataTable.Rows.Add(newrow)

        UltraGrid1.Refresh()
        ' Makes the new row active so the user lands on it, ready to edit.
        UltraGrid1.ActiveRow = UltraGrid1.Rows(UltraGrid1.Rows.Count - 1)
        UltraGrid1.ActiveRow.Activate()

        Flage = True

    End Sub

End Class
