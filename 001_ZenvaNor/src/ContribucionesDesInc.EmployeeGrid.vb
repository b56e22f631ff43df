Imports System
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports MySqlConnector
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing
Imports Infragistics.Shared

Partial Public Class ContribucionesDesInc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the running totals and Flag before loading, so rows added here never trigger a
    ''' recalculation.
    ''' </summary>
    Private Sub MostrarEmpleados()

        ClearGrid()
        valcal = 0
        valor1 = ""
        valor2 = ""
        TTPagos = 0
        Flag = False
        HayEmpleados = 0
        ' Each quarter button sets a pair of year-prefixed day stamps and FMes; for the second
        ' quarter, valor1 is the year followed by 0401, valor2 is the year followed by 0630, and
        ' FMes is the year's last two digits followed by 2.
        If rbT1.Checked = True Then
            valor1 = AnoInUse & "0101"
            valor2 = AnoInUse & "0331"
            FMes = Mid(AnoInUse, 3, 2) & "1"

        End If

        If rbT2.Checked = True Then
            valor1 = AnoInUse & "0401"
            valor2 = AnoInUse & "0630"
            FMes = Mid(AnoInUse, 3, 2) & "2"

        End If

        If rbT3.Checked = True Then
            valor1 = AnoInUse & "0701"
            valor2 = AnoInUse & "0930"
            FMes = Mid(AnoInUse, 3, 2) & "3"

        End If

        If rbT4.Checked = True Then
            valor1 = AnoInUse & "1001"
            valor2 = AnoInUse & "1231"
            FMes = Mid(AnoInUse, 3, 2) & "4"

        End If


        ' Grouping by employee code with MAX over the name fields yields one row per employee. The
        ' Empleados subquery is also grouped, so a repeated code there cannot multiply
        ' SUM(TotalPagos). COALESCE turns a missing employee record into an empty string, and
        ' HAVING drops employees whose quarter total is zero or less.
        sql = "SELECT n.CodigoNM, MAX(n.Nombre) AS Nombre, MAX(n.Inicial) AS Inicial, MAX(n.ApellidoPat) AS ApellidoPat, MAX(n.ApellidoMat) AS ApellidoMat, " &
              "COALESCE(MAX(e.SegSoc),'') AS SegSoc, SUM(n.TotalPagos) AS TPagos " &
              "FROM Nominas n " &
              "LEFT JOIN (SELECT Codigo, MAX(SegSoc) AS SegSoc FROM Empleados GROUP BY Codigo) e ON e.Codigo=n.CodigoNM " &
              "WHERE n.FechaNM BETWEEN @Desde AND @Hasta " &
              "GROUP BY n.CodigoNM " &
              "HAVING SUM(n.TotalPagos)>0 " &
              "ORDER BY MAX(n.ApellidoPat), MAX(n.ApellidoMat), MAX(n.Nombre)"

        Try
            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using command As New MySqlCommand(sql, conn)
                    command.Parameters.AddWithValue("@Desde", valor1)
                    command.Parameters.AddWithValue("@Hasta", valor2)
                    Using reader As MySqlDataReader = command.ExecuteReader
                        Do While reader.Read

                            ESs = Convert.ToString(reader("SegSoc"))
                            If ESs <> "" Then ESs = AimFunctions.aRight("00" & ESs, 9)
                            ' TTPagos accumulates every employee's total and becomes the
                            ' grand-total row added after the loop.
                            TPagos = reader("TPagos")
                            TTPagos = TTPagos + TPagos
                            Dim newRow As DataRow = dataTable.NewRow
                            newRow("Seguro Social") = If(ESs <> "", AimFunctions.SSFormatE(ESs), "")
                            newRow("ApellidoPat") = Convert.ToString(reader("ApellidoPat"))
                            newRow("ApellidoMat") = Convert.ToString(reader("ApellidoMat"))
                            newRow("Nombre") = Convert.ToString(reader("Nombre"))
                            newRow("Inicial") = Convert.ToString(reader("Inicial"))
                            newRow("Salario") = FormatNumber(TPagos, 2, , , )
                            Me.dataTable.Rows.Add(newRow)
                            ' Marks that at least one employee was read, so an empty quarter gets
                            ' no total row.
                            HayEmpleados = 1
                        Loop

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On failure the rows added so far remain, no total row is appended, and answer is set
            ' to 255.
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try

        If HayEmpleados = 1 Then
            ' The total row fills only ApellidoPat and Salario; later code finds it by this label
            ' or treats it as the last grid row.
            Dim newRow As DataRow = dataTable.NewRow
            newRow("Seguro Social") = ""
            newRow("ApellidoPat") = "Total de Salarios/Sueldos"
            newRow("Salario") = FormatNumber(TTPagos, 2, , , )
            Me.dataTable.Rows.Add(newRow)
        End If

    End Sub

    Private Sub MostrarEmpleadosPrevios()

        ClearGrid()
        ReadTempGrid()


    End Sub

    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) _
       Handles UltraGrid1.AfterCellUpdate

        ' Flag is True only after a cell entered edit mode, so loading data does not recalculate.
        If Flag = True Then
            SumSalarios()
        End If

    End Sub

    Private Sub UltraGrid1_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles UltraGrid1.AfterEnterEditMode

        Flag = True

    End Sub

    Private Sub UltraGrid1_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles UltraGrid1.AfterExitEditMode

        ' Finds the total row by its label and writes valcal there, the sum last computed by
        ' SumSalarios.
        i3 = 0
        For Each row As UltraGridRow In UltraGrid1.Rows
            i3 = i3 + 1
            If Convert.ToString(row.Cells("ApellidoPat").Value) = "Total de Salarios/Sueldos" Then
                UltraGrid1.ActiveRow = row
                UltraGrid1.Rows(CInt(i3 - 1)).Cells("Salario").Value = FormatNumber(valcal, 2, , , )
                Exit Sub
            End If
        Next

    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        ' Fires for every row as it is added, including the total row, and reformats Salario with
        ' FormatNumber's default number of decimal places.
        e.Row.Cells("Salario").Value = FormatNumber(e.Row.Cells("Salario").Value, -1, , , )

    End Sub

    ''' <summary>
    ''' Sums column 5 (Salario) for every row except the last, which holds the total; with rows of
    ''' 1,200.00 and 800.50 plus the total row, valcal ends at 2,000.50.
    ''' </summary>
    Private Sub SumSalarios()

        valcal = 0
        With UltraGrid1
            b = CStr(.Rows.Count - 1)
            For Each r As UltraGridRow In .Rows
                i2 = r.Index
                If i2 = b Then
                    Exit For
                End If
                Try
                    valcal = valcal + .Rows(i2).Cells(5).Value
                Catch
                    ' A salary that cannot be added returns focus to the grid and leaves Flag
                    ' True, so the next cell update tries the sum again.
                    UltraGrid1.Focus()
                    Exit Sub
                End Try
            Next
        End With

        Flag = False

    End Sub

    Private Sub SaveToTempGrid()

        ' Empties the holding grid first, without a confirmation prompt, so each save replaces the
        ' previous copy instead of appending to it.
        UltraGrid2.Selected.Rows.AddRange(UltraGrid2.Rows.All)
        UltraGrid2.DeleteSelectedRows(False)

        With UltraGrid1
            b = CStr(.Rows.Count - 1)
            ' Copies the displayed text of all six columns, including the total row, so a later
            ' reload restores that row too.
            For Each r As UltraGridRow In .Rows
                i2 = r.Index
                Try
                    nb(0) = .Rows(i2).Cells(0).Text
                    nb(1) = .Rows(i2).Cells(1).Text
                    nb(2) = .Rows(i2).Cells(2).Text
                    nb(3) = .Rows(i2).Cells(3).Text
                    nb(4) = .Rows(i2).Cells(4).Text
                    nb(5) = .Rows(i2).Cells(5).Text

                    Dim newRow As DataRow = dataTable1.NewRow
                    newRow("Seguro Social") = nb(0)
                    newRow("ApellidoPat") = nb(1)
                    newRow("ApellidoMat") = nb(2)
                    newRow("Nombre") = nb(3)
                    newRow("Inicial") = nb(4)
                    ' The Salario text is formatted, so CDec parses it using the current culture's
                    ' separators.
                    newRow("Salario") = CDec(nb(5))
                    dataTable1.Rows.Add(newRow)

                Catch ex As Exception
                    RenvoDor.Show(ex.Message, , "Atención")
                    answer = 255
                    Exit Sub
                End Try
            Next
        End With

        ' Flag2 is set only when every row copied; an error exits earlier with a partial copy.
        Flag2 = True

    End Sub

    ''' <summary>
    ''' Does not clear dataTable itself; MostrarEmpleadosPrevios calls ClearGrid first so the reload
    ''' does not stack onto the current rows.
    ''' </summary>
    Private Sub ReadTempGrid()

        With UltraGrid2
            b = CStr(.Rows.Count - 1)
            For Each r As UltraGridRow In .Rows
                i2 = r.Index
                Try
                    nb(0) = .Rows(i2).Cells(0).Text
                    nb(1) = .Rows(i2).Cells(1).Text
                    nb(2) = .Rows(i2).Cells(2).Text
                    nb(3) = .Rows(i2).Cells(3).Text
                    nb(4) = .Rows(i2).Cells(4).Value
                    nb(5) = .Rows(i2).Cells(5).Value

                    Dim newRow As DataRow = dataTable.NewRow
                    newRow("Seguro Social") = nb(0)
                    newRow("ApellidoPat") = nb(1)
                    newRow("ApellidoMat") = nb(2)
                    newRow("Nombre") = nb(3)
                    newRow("Inicial") = nb(4)
                    newRow("Salario") = CDec(nb(5))
                    dataTable.Rows.Add(newRow)

                Catch ex As Exception
                    RenvoDor.Show(ex.Message, , "Atención")
                    answer = 255
                    Exit Sub
                End Try
            Next
        End With

    End Sub

End Class
