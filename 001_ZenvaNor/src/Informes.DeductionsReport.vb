Imports System.Drawing.Printing
Imports ZenvaNor.Utility
Imports Gnostice.PDFOne
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Ionic.Zip
Imports MySqlConnector
Imports Newtonsoft.Json
Imports RestSharp
Imports nsoftware.InQB
Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    Private Sub ProcesarInformeDedNomina()
        ' Nbre gets four slots for the name parts that SearchDedEmp fills for each row, and ReDim
        ' vc starts the per-employee totals at zero.
        ReDim Variables.Nbre(3)
        ReDim vc(12)
        UltraGrid1.DisplayLayout.Bands(0).Header.Caption = "DEDUCCIONES ADICIONALES DE NOMINAS DEL AÑO: " & Variables.AnoInUse
        ' From here on, SearchDedEmp adds every fetched amount into Variables.valCal1 to valCal9,
        ' which become the grand-total row.
        Database.ClearValcal()
        ClearGrid()
        SetFechaCobertura()
        ' An answer of 255 is also what SearchDedEmp sets when a query fails; here it ends the
        ' report before any query runs.
        If Variables.answer = 255 Then Return
        ResetButtonsAndExtras()
        ' COALESCE turns a SUM over only NULLs into 0. Prestamo1 and Prestamo2 are aliased
        ' TDedAdc4 and TDedAdc5, so the loans show up in the grid as Ded Adic 4 and Ded Adic 5.
        SqlE = "SELECT EmpAgrNS AS v, Nombre AS Nombre, Inicial AS Inicial, ApellidoPat AS ApellidoPat, " &
               "ApellidoMat AS ApellidoMat, COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(DedAdic1),0) AS " &
               "TDedAdc1, COALESCE(SUM(DedAdic2),0) AS TDedAdc2, COALESCE(SUM(DedAdic3),0) AS TDedAdc3, " &
               "COALESCE(SUM(Prestamo1),0) AS TDedAdc4, COALESCE(SUM(Prestamo2),0) AS TDedAdc5, " &
               "COALESCE(SUM(DedFija1),0) AS TDedFij1, COALESCE(SUM(DedFija2),0) AS TDedFij2, COALESCE(SUM(DedFija3),0) AS TDedFij3 "
        '---------------------------------------------------------------------------------------------   
        Label1.Visible = True
        '-----------------------------------------------------------------------------------------------
        '   Encontrar elementos del RadioButton p1
        '-----------------------------------------------------------------------------------------------
        If rbP1.Checked = True Then
            ' With rbP1, active employees are processed first and inactive ones after. Label1
            ' shows the current code, and Refresh repaints it at once because this loop runs on
            ' the UI thread.
            For i As Integer = 0 To Variables.TotEmpActive - 1
                Variables.c = Variables.ConActiveList(i)
                Label1.Text = Variables.c
                Label1.Refresh()
                ' ck2 picks between one query per month plus a subtotal row per employee
                ' (SearchDedEmpMes) and a single query over the current Mco to Mte range
                ' (SearchDedEmp).
                If ck2.Checked = True Then SearchDedEmpMes() Else SearchDedEmp()
                ' The jump goes straight to FinBusqueda, so a stop here also skips the whole
                ' inactive loop below.
                If wk = False Then GoTo FinBusqueda
            Next
            '
            For j As Integer = 0 To Variables.TotEmpInactive - 1
                ' Same per-employee steps as the active loop, but over the inactive code list.
                Variables.c = Variables.ConInactiveList(j)
                Label1.Text = Variables.c
                Label1.Refresh()
                If ck2.Checked = True Then SearchDedEmpMes() Else SearchDedEmp()
                If wk = False Then GoTo FinBusqueda
            Next
            '
        End If
        '-----------------------------------------------------------------------------------------------
        '   Encontrar elementos del RadioButton p2
        '-----------------------------------------------------------------------------------------------
        If rbP2.Checked = True Then
            ' rbP2 covers only active employees.
            For i As Integer = 0 To Variables.TotEmpActive - 1
                Variables.c = Variables.ConActiveList(i)
                Label1.Text = Variables.c
                Label1.Refresh()
                If ck2.Checked = True Then SearchDedEmpMes() Else SearchDedEmp()
                If wk = False Then GoTo FinBusqueda
            Next
        End If
        '-----------------------------------------------------------------------------------------------
        '   Encontrar elementos del RadioButton p3
        '-----------------------------------------------------------------------------------------------
        If rbP3.Checked = True Then
            ' rbP3 covers only inactive employees. Exit For reaches FinBusqueda just as the GoTo
            ' does in the other loops, because nothing else follows this block.
            For j As Integer = 0 To Variables.TotEmpInactive - 1
                Variables.c = Variables.ConInactiveList(j)
                Label1.Text = Variables.c
                Label1.Refresh()
                If ck2.Checked = True Then SearchDedEmpMes() Else SearchDedEmp()
                If wk = False Then Exit For
            Next
        End If
FinBusqueda:
        Label1.Text = Variables.ib
        '-----------------------------------------------------------------------------------------------
        ' Impresion del Gran Total
        '-----------------------------------------------------------------------------------------------
        If ck1.Checked = True Then
            ' The grand total adds up every employee and month row fetched in this run. Subtotal
            ' rows are not included, because ShowTotalDedMes never adds to valCal.
            Dim row5 As DataRow = dataTable.NewRow ' Gran Total
            row5.Item("Nombre Empleado") = "Gran Total"
            row5.Item("Total Pagos") = FormatNumber(Variables.valCal1, 2)
            row5.Item("Ded Adic 1") = FormatNumber(Variables.valCal2, 2)
            row5.Item("Ded Adic 2") = FormatNumber(Variables.valCal3, 2)
            row5.Item("Ded Adic 3") = FormatNumber(Variables.valCal4, 2)
            row5.Item("Ded Adic 4") = FormatNumber(Variables.valCal5, 2)
            row5.Item("Ded Adic 5") = FormatNumber(Variables.valCal6, 2)
            row5.Item("Ded Fija 1") = FormatNumber(Variables.valCal7, 2)
            row5.Item("Ded Fija 2") = FormatNumber(Variables.valCal8, 2)
            row5.Item("Ded Fija 3") = FormatNumber(Variables.valCal9, 2)
            dataTable.Rows.Add(row5)
            ' The last grid row is taken to be the grand-total row just added to dataTable; it
            ' gets a green tint and is scrolled into view.
            UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.FromArgb(223, 252, 216)
            UltraGrid1.ActiveRowScrollRegion.ScrollRowIntoView(UltraGrid1.Rows(UltraGrid1.Rows.Count - 1))
        End If
        '-----------------------------------------------------------------------------------------------
        ResetButtonsDefault()
        UltraGrid1.Focus()
        '-----------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Walks month by month from the Mco on entry. Each block runs one query for that month, then
    ''' moves Mco to the next month's "01". Because each block overwrites Mte, the Mco and Mte on
    ''' entry are saved in Variables.b1 and Variables.f. When a month's end matches the saved end,
    ''' Mco is restored and the subtotal row is written. Example: entry Mco "0301", Mte "0531" runs
    ''' Mar, Apr and May, and stops at May because "0531" matches.
    ''' </summary>
    Private Sub SearchDedEmpMes()
        Variables.b1 = Mco
        Variables.f = Mte
        ' If Mco on entry matches none of the twelve "MM01" strings, no block runs, no query is
        ' made and no subtotal is shown; Mco is simply reset at the end.
        If Mco = "0101" Then
            Mte = "0131"
            mesAbrev = "Ene"
            SearchDedEmp()
            Mco = "0201"
            If wk = False Then Return
            If Variables.f = "0131" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If
        ' February always ends at "0229", so a saved end of "0229" stops the cascade here,
        ' whatever the year.
        If Mco = "0201" Then
            Mte = "0229"
            mesAbrev = "Feb"
            SearchDedEmp()
            Mco = "0301"
            If wk = False Then Return
            ' Only an exact match with the saved end stops the cascade. An end such as "0215"
            ' never matches, so the cascade runs on through December.
            If Variables.f = "0229" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If
        If Mco = "0301" Then
            Mte = "0331"
            mesAbrev = "Mar"
            SearchDedEmp()
            Mco = "0401"
            If wk = False Then Return
            If Variables.f = "0331" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "0401" Then
            Mte = "0430"
            mesAbrev = "Abr"
            SearchDedEmp()
            Mco = "0501"
            If wk = False Then Return
            If Variables.f = "0430" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "0501" Then
            Mte = "0531"
            mesAbrev = "May"
            SearchDedEmp()
            Mco = "0601"
            If wk = False Then Return
            If Variables.f = "0531" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "0601" Then
            Mte = "0630"
            mesAbrev = "Jun"
            SearchDedEmp()
            Mco = "0701"
            If wk = False Then Return
            If Variables.f = "0630" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "0701" Then
            Mte = "0731"
            mesAbrev = "Jul"
            SearchDedEmp()
            Mco = "0801"
            If wk = False Then Return
            If Variables.f = "0731" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "0801" Then
            Mte = "0831"
            mesAbrev = "Ago"
            SearchDedEmp()
            Mco = "0901"
            If wk = False Then Return
            If Variables.f = "0831" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "0901" Then
            Mte = "0930"
            mesAbrev = "Sep"
            SearchDedEmp()
            Mco = "1001"
            If wk = False Then Return
            If Variables.f = "0930" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "1001" Then
            Mte = "1031"
            mesAbrev = "Oct"
            SearchDedEmp()
            Mco = "1101"
            If wk = False Then Return
            If Variables.f = "1031" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        If Mco = "1101" Then
            Mte = "1130"
            mesAbrev = "Nov"
            SearchDedEmp()
            Mco = "1201"
            If wk = False Then Return
            If Variables.f = "1130" Then
                Mco = Variables.b1
                ShowTotalDedMes()
                Return
            End If
        End If

        ' December is the last block. It always writes the subtotal, even if the saved end matched
        ' no earlier month.
        If Mco = "1201" Then
            Mte = "1231"
            mesAbrev = "Dic"
            SearchDedEmp()
            ShowTotalDedMes()
            If wk = False Then Return
        End If
        ' Restores the original start so the next employee's cascade begins from the same month.
        ' Mte is already back to its entry value whenever the cascade ended on the saved end.
        Mco = Variables.b1
    End Sub

    ''' <summary>
    ''' Runs one aggregate query for employee Variables.c over the year's Mco to Mte range. It
    ''' appends one grid row per result row and adds each amount into both the grand totals and the
    ''' per-employee totals.
    ''' </summary>
    Private Sub SearchDedEmp()
        Dim dRow As DataRow
        '----------------------------------------------------------------------------------------------
        Try
            ' A new connection is opened for each call and closed after the reader on the normal
            ' path.
            Using connection As New MySqlConnection(ConnString)
            Dim cmd As MySqlCommand = connection.CreateCommand
            connection.Open()
            '-----------------------------------------------------------------------------------------------
            '  Preparar Query del array de Nominas por empleado, rango de fechas
            '-----------------------------------------------------------------------------------------------
            Database.sql = SqlE & "FROM Nominas WHERE CodigoNm=@CodigoNm AND FechaNM BETWEEN @Desde AND @Hasta HAVING COUNT(*) > 0"
            '-----------------------------------------------------------------------------------------------
            cmd.CommandText = Database.sql
            cmd.Parameters.AddWithValue("@CodigoNm", Variables.c)
            ' Plain string concatenation, so the parameters are "YYYYMMDD" text such as the year
            ' followed by "0101" and "0131".
            cmd.Parameters.AddWithValue("@Desde", Variables.AnoInUse & Mco)
            cmd.Parameters.AddWithValue("@Hasta", Variables.AnoInUse & Mte)
            rd = cmd.ExecuteReader
            '
            While rd.Read
                '-----------------------------------------------------------------------------------------------
                '   Set de Fila para el Grid
                '-----------------------------------------------------------------------------------------------
                dRow = dataTable.NewRow
                ' Lets pending window messages run before each row, so the form stays responsive
                ' and wk can change before the row is filled.
                Application.DoEvents()
                If wk = False Then Exit While
                Variables.valcal = Val(rd("TPagos"))
                Variables.Nbre(0) = Convert.ToString(rd("Nombre"))
                Variables.Nbre(1) = Convert.ToString(rd("Inicial"))
                Variables.Nbre(2) = Convert.ToString(rd("ApellidoPat"))
                Variables.Nbre(3) = Convert.ToString(rd("ApellidoMat"))
                ' The four name parts are passed to SetWholeName, and its result goes into Nombre
                ' Empleado.
                d = SetWholeName(Variables.Nbre)
                dRow.Item("Nombre Empleado") = d
                '------------------------------------------------------------------------------------------------
                '   Setear columnas del DataSource
                '------------------------------------------------------------------------------------------------
                If ck2.Checked = False Then
                    ' Without the monthly breakdown, every row gets "^^^" in Mes instead of a
                    ' month abbreviation.
                    dRow.Item("Mes") = "^^^"
                Else
                    dRow.Item("Mes") = mesAbrev
                End If
                ' Each amount follows the same steps: it is converted with Val into Variables.b,
                ' formatted to two decimals for the cell, and added to the matching valCal and vc
                ' slot. For example, TDedAdc1 = 12.5 gives the cell "12.50" and adds 12.5 to
                ' valCal2 and vc(2).
                Variables.b = CStr(Val(rd("TPagos")))
                dRow.Item("Total Pagos") = FormatNumber(Variables.b, 2)
                Variables.valCal1 = Variables.valCal1 + CDbl((Variables.b))
                vc(1) = vc(1) + CDbl((Variables.b))
                '
                Variables.b = CStr(Val(rd("TDedAdc1")))
                dRow.Item("Ded Adic 1") = FormatNumber(Variables.b, 2)
                Variables.valCal2 = Variables.valCal2 + CDbl((Variables.b))
                vc(2) = vc(2) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedAdc2")))
                dRow.Item("Ded Adic 2") = FormatNumber(Variables.b, 2)
                Variables.valCal3 = Variables.valCal3 + CDbl((Variables.b))
                vc(3) = vc(3) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedAdc3")))
                dRow.Item("Ded Adic 3") = FormatNumber(Variables.b, 2)
                Variables.valCal4 = Variables.valCal4 + CDbl((Variables.b))
                vc(4) = vc(4) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedAdc4")))
                dRow.Item("Ded Adic 4") = FormatNumber(Variables.b, 2)
                Variables.valCal5 = Variables.valCal5 + CDbl((Variables.b))
                vc(5) = vc(5) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedAdc5")))
                dRow.Item("Ded Adic 5") = FormatNumber(Variables.b, 2)
                Variables.valCal6 = Variables.valCal6 + CDbl((Variables.b))
                vc(6) = vc(6) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedFij1")))
                dRow.Item("Ded Fija 1") = FormatNumber(Variables.b, 2)
                Variables.valCal7 = Variables.valCal7 + CDbl((Variables.b))
                vc(7) = vc(7) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedFij2")))
                dRow.Item("Ded Fija 2") = FormatNumber(Variables.b, 2)
                Variables.valCal8 = Variables.valCal8 + CDbl((Variables.b))
                vc(8) = vc(8) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                Variables.b = CStr(Val(rd("TDedFij3")))
                dRow.Item("Ded Fija 3") = FormatNumber(Variables.b, 2)
                Variables.valCal9 = Variables.valCal9 + CDbl((Variables.b))
                vc(9) = vc(9) + CDbl((Variables.b))
                '--------------------------------------------------------------------
                dataTable.Rows.Add(dRow)
            End While
100:        rd.Close()
            ' On the normal path the reader and connection are closed before returning, so each
            ' month or employee query starts with a fresh connection.
            connection.Close()
            End Using
        Catch ex As Exception
            ' The message includes the failing SQL text, and answer is set to 255, the same value
            ' ProcesarInformeDedNomina checks to stop before querying.
            RenvoDor.Show(ex.Message & vbNewLine & vbNewLine & Database.sql, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Writes one subtotal row from vc after an employee's months have been listed. It returns
    ''' without a row when vc(1), the summed Total Pagos, is zero.
    ''' </summary>
    Private Sub ShowTotalDedMes()
        If vc(1) = 0 Then ReDim vc(12) : Return
        Dim row5 As DataRow
        row5 = dataTable.NewRow
        ' The leading spaces indent the label so it stands apart from the employee rows above it.
        row5.Item("Nombre Empleado") = "       Total de este Empleado"
        row5.Item("Total Pagos") = FormatNumber(vc(1), 2)
        row5.Item("Ded Adic 1") = FormatNumber(vc(2), 2)
        row5.Item("Ded Adic 2") = FormatNumber(vc(3), 2)
        row5.Item("Ded Adic 3") = FormatNumber(vc(4), 2)
        row5.Item("Ded Adic 4") = FormatNumber(vc(5), 2)
        row5.Item("Ded Adic 5") = FormatNumber(vc(6), 2)
        row5.Item("Ded Fija 1") = FormatNumber(vc(7), 2)
        row5.Item("Ded Fija 2") = FormatNumber(vc(8), 2)
        row5.Item("Ded Fija 3") = FormatNumber(vc(9), 2)
        ' vc is zeroed for the next employee before the row is added; the row already holds the
        ' formatted totals, so nothing is lost.
        ReDim vc(12)
        dataTable.Rows.Add(row5)
        '---------------------------------------------------------------------------
    End Sub
End Class
