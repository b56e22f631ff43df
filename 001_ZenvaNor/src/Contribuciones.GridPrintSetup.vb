Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

#Region "Print Options"
    ''' <summary>
    ''' Sets the caption in valor and the print font from Compdata, stores 221 in the shared answer
    ''' field, then opens the Imprimir dialog modally; the choice comes back in answer once the
    ''' dialog closes.
    ''' </summary>
    Private Sub PrintDedMensuales()
        valor = "Mostrando Deducciones - Mensual"
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        answer = 221
        Imprimir.ShowDialog()

        ' 111 only returns focus to the grid, with nothing printed.
        If answer = 111 Then
            answer = 0
            ug2.Focus()
        Else
            ' 121 prints the detail through PrintDetalleDedMensuales and 131 opens the grid's own
            ' preview with all row property categories; any other value prints nothing.
            If answer = 121 Then
                PrintDetalleDedMensuales()
            ElseIf answer = 131 Then
                ug2.PrintPreview(ug2.DisplayLayout, Infragistics.Win.UltraWinGrid.RowPropertyCategories.All)
            End If
            ' answer is reset to 0 on every path so a later dialog or ug1_InitializePrint, which
            ' tests for 112, never sees this choice.
            answer = 0
            ug2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Configures the totals grid's preview: landscape pages, a dialog covering the whole working
    ''' area, the company name from SysDatos as a centered page header and a page-number footer; the
    ''' top margin here is 40 against 25 when printing directly.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrintPreview(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ug1.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92
        e.PrintDocument.DefaultPageSettings.Landscape = True
        e.PrintDocument.DefaultPageSettings.Margins.Top = 40
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        e.PrintPreviewSettings.DialogLeft = SystemInformation.WorkingArea.X
        e.PrintPreviewSettings.DialogTop = SystemInformation.WorkingArea.Y
        e.PrintPreviewSettings.DialogWidth = SystemInformation.WorkingArea.Width
        e.PrintPreviewSettings.DialogHeight = SystemInformation.WorkingArea.Height

        ' Scales all columns to fit one page width; rows may still run onto more pages.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = SysDatos.sNombrePat
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' The grid replaces the <#> token with the current page number on each page.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>."
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid


        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor = Color.Transparent
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor2 = Color.Transparent

        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName = "Totales"
    End Sub
    ''' <summary>
    ''' Print settings for the totals grid match its preview apart from a 25 top margin, a bordered
    ''' header and an italic footer; the band colors depend on the shared answer value at print
    ''' time.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles ug1.InitializePrint
        e.PrintDocument.DocumentName = "Totales"
        e.PrintDocument.DefaultPageSettings.Landscape = True
        e.PrintDocument.DefaultPageSettings.Margins.Top = 25
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = SysDatos.sNombrePat
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>."
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        ' Any value other than 112 gives black header text on a transparent background and white
        ' cells in band 0; 112 gives a blue header with white text and alternating row colors set
        ' on the layout-wide override.
        If answer <> 112 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(CType(254, Byte), CType(228, Byte), CType(209, Byte))
        End If
    End Sub
    ''' <summary>
    ''' Runs for every row the grid initializes, so the three column widths and alignments are
    ''' reapplied each time; any exception, such as a layout with fewer than three columns, is
    ''' dropped and the row still loads.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ug1.InitializeRow
        Try
            With ug1.DisplayLayout.Bands(0)
                .Columns(0).Width = 310
                .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Print setup for the deductions grid: landscape, one page wide, a 14-point centered bordered
    ''' header area and an italic page-number footer.
    ''' </summary>
    Private Sub ug2_InitializePrint(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles ug2.InitializePrint
        e.PrintDocument.DefaultPageSettings.Landscape = True
        e.PrintDocument.DefaultPageSettings.Margins.Top = 25
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>."
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

    End Sub
    ''' <summary>
    ''' Preview setup for the deductions grid, matching the totals grid's preview settings except
    ''' that no document name is set.
    ''' </summary>
    Private Sub ug2_InitializePrintPreview(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ug2.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92
        e.PrintDocument.DefaultPageSettings.Landscape = True
        e.PrintDocument.DefaultPageSettings.Margins.Top = 40
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        e.PrintPreviewSettings.DialogLeft = SystemInformation.WorkingArea.X
        e.PrintPreviewSettings.DialogTop = SystemInformation.WorkingArea.Y
        e.PrintPreviewSettings.DialogWidth = SystemInformation.WorkingArea.Width
        e.PrintPreviewSettings.DialogHeight = SystemInformation.WorkingArea.Height

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = SysDatos.sNombrePat
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>."
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid


        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor = Color.Transparent
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor2 = Color.Transparent

        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

    End Sub
    ''' <summary>
    ''' Fixes width and alignment for 18 columns by position, so the data source must supply at
    ''' least 18 columns in this order; there is no Try here, so a missing column or a missing
    ''' Nombre column raises an error.
    ''' </summary>
    Private Sub ug2_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ug2.InitializeRow
        With ug2.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Width = 140
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(1).Width = 70
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(2).Width = 60
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(3).Width = 100
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(4).Width = 60
            .Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(5).Width = 100
            .Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(6).Width = 60
            .Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(7).Width = 50
            .Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(8).Width = 60
            .Columns(9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(9).Width = 60
            .Columns(10).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(10).Width = 60
            .Columns(11).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(11).Width = 60
            .Columns(12).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(12).Width = 60
            .Columns(13).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(13).Width = 80
            .Columns(14).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(14).Width = 60
            .Columns(15).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(15).Width = 80
            .Columns(16).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(16).Width = 60
            .Columns(17).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(17).Width = 80
            ' Rows are picked out by their exact Nombre text: the TOTALES row gets a khaki
            ' background and the Resumen row bold text.
            If e.Row.Cells("Nombre").Text = "TOTALES" Then
                e.Row.Appearance.BackColor = Color.Khaki
            End If
            If e.Row.Cells("Nombre").Text = "Resumen" Then
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Clears the running totals, then for each date selected in ListBox5 loads the contribution
    ''' rates and adds that date's Nominas rows into four totals; after the loop it derives the
    ''' employer shares and fills the five text boxes.
    ''' </summary>
    Private Sub MostrarCalculoBiSemanal()
        Dim z As Integer
        Call ClearTotVar()
        For z = 0 To ListBox5.SelectedItems.Count - 1 'Recorrer todos los items seleccionados
            ' The selected item goes through AimFunctions.FechaInvertE and the result, held in the
            ' shared field f, becomes the query parameter.
            f = ListBox5.SelectedItems.Item(z)
            f = AimFunctions.FechaInvertE(f)

            ' Called once per date before the query; the rates pSSoPat and pMedPat used after the
            ' loop are whatever this left set on the last pass.
            Call ReadPorcientosSegunFecha() 'Leer cuanto por ciento corresponde cobrar de deducciones patronales

            ' The date is passed as a parameter rather than joined into the SQL text.
            sql = "SELECT * FROM Nominas WHERE FechaNM=@FechaNM"
            ' A new connection is opened for each date; it is closed and disposed on the success
            ' path and in the error handler.
            Dim conn As New MySqlConnector.MySqlConnection(GetMariaDBConnString())
            Dim cmd As MySqlConnector.MySqlCommand = conn.CreateCommand()
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@FechaNM", f)
            Try
                conn.Open()
                rd = cmd.ExecuteReader()
                While rd.Read
                    'Total Sujeto a S.S.
                    TTsSS = TTsSS + Val(rd("TotSujSS")) + Val(rd("TotSujSA"))
                    ' The amount subject to social security adds TotSujSS and TotSujSA, and the
                    ' withheld amount adds employee social security and Medicare together, so
                    ' tbNumber1 shows one combined figure.
                    TTSegSocR = TTSegSocR + Val(rd("DedSegSoc")) + Val(rd("DedMedicare"))
                    TTIncTax = TTIncTax + Val(rd("DedIncTax"))
                    TTPagos = TTPagos + Val(rd("TotalPagos"))
                End While
                rd.Close()
                conn.Close()
                conn.Dispose()
            Catch ex As Exception
                If rd IsNot Nothing Then
                    If rd.IsClosed = False Then
                        rd.Close()
                    End If
                End If
                If conn.State = ConnectionState.Open Then conn.Close()
                conn.Dispose()
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End Try
        Next
        ' Runs only when at least one date is selected; with none, the totals are cleared but the
        ' text boxes keep their earlier values.
        If ListBox5.SelectedItems.Count - 1 > -1 Then
            'Ahora calcular las cantidades
            c1 = TTsSS * pSSoPat
            ' Math.Round with two digits rounds midpoints to the even digit, so 0.125 becomes
            ' 0.12.
            c1 = Math.Round(c1, 2)
            c2 = TTPagos * pMedPat
            c2 = Math.Round(c2, 2)

            ' FormatNumber with 2 digits shows two decimals with the current culture's group
            ' separators.
            tbNumber1.Text = FormatNumber(TTSegSocR, 2)
            tbNumber2.Text = FormatNumber(c1, 2)
            tbNumber3.Text = FormatNumber(c2, 2)
            tbNumber4.Text = FormatNumber(c1 + c2, 2)
            tbNumber5.Text = FormatNumber(TTIncTax, 2)

        End If
        ListBox5.Focus()

    End Sub
#End Region
#Region "Print headers"
    ''' <summary>
    ''' Prints the report heading through Imprimir, which reads its text from the shared b and its
    ''' position from cux and cuy, so both must be set before every call; the heading lines step
    ''' down 12 units each.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep1()
        ' The three centered lines share cux 350; the rules and column titles below switch to cux
        ' 10.
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()
        ' The yyy specifier prints the full year when it has four digits.
        b = Format(Today, "MM/dd/yyy")
        cuy = 42
        Imprimir.PrintAlignCenter2()
        ' valor5 must already hold the grand total when this runs.
        b = "Total General: " & valor5
        cuy = 54
        Imprimir.PrintAlignCenter2()
        ' A rule of 154 underscores sits just under the heading block at 58 and again under the
        ' column titles at 76.
        b = New String("_", 154) : cux = 10 : cuy = 58 : Imprimir.PrintText2()

        cuy = 72 : b = "     DESCRIPCION                                          TOTAL"
        Imprimir.PrintText2()
        b = New String("_", 154) : cux = 10 : cuy = 76 : Imprimir.PrintText2()

    End Sub
#End Region

End Class
