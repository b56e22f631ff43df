Imports MySqlConnector

Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json


Partial Public Class Informes
    Inherits System.Windows.Forms.Form

#Region "Controles Manuales"

#End Region

    ''' <summary>
    ''' NumPrestamo only picks a column prefix: 1 gives the Prestamo1 columns (Prestamo1Original,
    ''' Prestamo1Id and so on), and any other value, including 0 or 3, gives the Prestamo2 columns.
    ''' </summary>
    Private Sub ProcesarPrestamoIndividual(ByVal CodigoEmpleado As String, ByVal PrestamoId As String, ByVal NumPrestamo As Integer)
        Try
            Dim NombreCompleto As String = ""
            Dim DescripcionPrestamo As String = ""
            Dim FechaInicio As String = ""
            Dim PrestamoOriginal As Decimal = 0D
            Dim Balance As Decimal = 0D
            Dim TotalDescontado As Decimal = 0D
            Dim Contador As Integer = 0
            Dim CampoPrestamo As String = If(NumPrestamo = 1, "Prestamo1", "Prestamo2")

            Using Xcon As New MySqlConnection(ConnString)
                Xcon.Open()

                ' Only the column names are concatenated, always from one of the two fixed
                ' prefixes, while the employee code and loan id travel as parameters.
                Database.sql = "SELECT Nombre, Inicial, ApellidoPat, ApellidoMat, " & CampoPrestamo & "Original AS Original, " &
                                CampoPrestamo & "FechaIni AS FechaIni, " & CampoPrestamo & "Descripcion AS Descripcion " &
                                "FROM Empleados WHERE Codigo=@Codigo AND " & CampoPrestamo & "Id=@PrestamoId"
                Using Cmd As New MySqlCommand(Database.sql, Xcon)
                    Cmd.Parameters.AddWithValue("@Codigo", CodigoEmpleado)
                    Cmd.Parameters.AddWithValue("@PrestamoId", PrestamoId)
                    Using dr As MySqlDataReader = Cmd.ExecuteReader()
                        ' With no matching employee and loan, the user is warned and the method
                        ' returns before the grid, label or button change; the Using blocks still
                        ' close the reader and connection.
                        If Not dr.Read() Then
                            RenvoDor.Show("No se encontró el préstamo seleccionado.", MsgBoxStyle.Exclamation, "Atención")
                            Return
                        End If
                        NombreCompleto = AimFunctions.SetWholeName(Convert.ToString(dr("Nombre")), Convert.ToString(dr("Inicial")),
                                                                   Convert.ToString(dr("ApellidoPat")), Convert.ToString(dr("ApellidoMat")))
                        DescripcionPrestamo = Convert.ToString(dr("Descripcion"))
                        FechaInicio = Convert.ToString(dr("FechaIni"))
                        ' A NULL original amount counts as 0, so the balance starts at zero and
                        ' each deduction makes it negative.
                        PrestamoOriginal = If(IsDBNull(dr("Original")), 0D, Convert.ToDecimal(dr("Original")))
                    End Using
                End Using

                ShowPrestamoIndividualGrid()

                MostrandoPrestamoIndividual = True
                ub8.Visible = True
                ' Puts ub8 10 pixels left of Label1 and centres it vertically: a label 30 high and
                ' a button 24 high give a top offset of (30-24)\2 = 3.
                ub8.Left = Label1.Left - ub8.Width - 10
                ub8.Top = Label1.Top + (Label1.Height - ub8.Height) \ 2

                With UltraGrid1
                    .DisplayLayout.Bands(0).Header.Caption = "ESTADO DE CUENTA - " & NombreCompleto
                End With

                Label1.Text = "Préstamo " & NumPrestamo & " - " & DescripcionPrestamo

                Dim Xfecha As String = FechaInicio

                ' Only an eight-digit string is converted; any other stored form is shown as it
                ' is.
                If Xfecha.Length = 8 AndAlso Xfecha.All(Function(c) Char.IsDigit(c)) Then
                    Xfecha = AimFunctions.FechaInvertBackE(Xfecha)
                End If

                Balance = PrestamoOriginal

                Dim newRow As DataRow = dataTable.NewRow()
                newRow("Fecha") = Xfecha
                newRow("Concepto") = "PRÉSTAMO ORIGINAL - " & DescripcionPrestamo
                newRow("Préstamo Original") = FormatNumber(PrestamoOriginal, 2)
                newRow("Descuento") = ""
                newRow("Balance") = FormatNumber(Balance, 2)
                dataTable.Rows.Add(newRow)

                ' NULL deductions count as 0 and zero deductions are skipped. The ORDER BY on date
                ' then check number makes the running balance follow payroll order.
                Database.sql = "SELECT FechaNm, NumeroCheque, COALESCE(" & CampoPrestamo & ",0) AS Descuento FROM Nominas " &
                               "WHERE CodigoNm=@Codigo AND " & CampoPrestamo & "Id=@PrestamoId AND COALESCE(" & CampoPrestamo & ",0)<>0 ORDER BY FechaNm, NumeroCheque"
                Using Cmd As New MySqlCommand(Database.sql, Xcon)
                    Cmd.Parameters.AddWithValue("@Codigo", CodigoEmpleado)
                    Cmd.Parameters.AddWithValue("@PrestamoId", PrestamoId)
                    Using dr As MySqlDataReader = Cmd.ExecuteReader()
                        While dr.Read()
                            Dim Descuento As Decimal = Convert.ToDecimal(dr("Descuento"))
                            Dim Fecha As String = Convert.ToString(dr("FechaNm"))

                            If Fecha.Length = 8 AndAlso Fecha.All(Function(c) Char.IsDigit(c)) Then
                                Fecha = AimFunctions.FechaInvertBackE(Fecha)
                            End If

                            ' Example: original 1000, deductions 200 then 150 give balances 800
                            ' and 650 and a total of 350. Nothing stops the balance from going
                            ' below zero.
                            Balance -= Descuento
                            TotalDescontado += Descuento
                            Contador += 1

                            newRow = dataTable.NewRow()
                            newRow("Fecha") = Fecha
                            newRow("Concepto") = "Descuento de Nómina"
                            newRow("Número Cheque") = Convert.ToString(dr("NumeroCheque"))
                            newRow("Descuento") = FormatNumber(Descuento, 2)
                            newRow("Balance") = FormatNumber(Balance, 2)
                            dataTable.Rows.Add(newRow)
                        End While
                    End Using
                End Using
            End Using

            ' The total row has no date or check number, and its balance equals the last deduction
            ' row's balance, or the original when there were none.
            Dim TotalRow As DataRow = dataTable.NewRow()
            TotalRow("Concepto") = "TOTAL DESCONTADO / BALANCE"
            TotalRow("Descuento") = FormatNumber(TotalDescontado, 2)
            TotalRow("Balance") = FormatNumber(Balance, 2)
            dataTable.Rows.Add(TotalRow)

            ' Colours the grid's last row as the total. With zero grid rows the index is -1, which
            ' throws and is reported by the Catch.
            UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.FromArgb(223, 252, 216)

            UltraGrid1.Focus()
        Catch ex As Exception
            ' The message shows the full exception text, stack trace included.
            RenvoDor.Show(ex.ToString(), MsgBoxStyle.Critical, "Error - Estado de Cuenta de Préstamos")
        End Try
    End Sub

End Class
