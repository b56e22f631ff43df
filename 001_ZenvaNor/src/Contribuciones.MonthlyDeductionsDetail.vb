Imports mscorlib
Imports nsoftware.InQB
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.DocumentExport
Imports Infragistics.Shared
Imports System.Data.SqlTypes
Imports LarcomAndYoung.Windows.Forms.ReSize
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports Infragistics.Win.UltraWinToolbars
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports MySqlConnector

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form


    ' se declaran las variables de ayuda

    ''' <summary>
    ''' Reads every NOMINAS row with FechaNm from Fc up to but not including Ft and copies each one
    ''' into vx. When a record's eight amounts add up to more than zero, it writes a detail line to
    ''' ug2 and adds those amounts into the running totals valcal11–valcal18. SetDetailGridForDed
    ''' must bind ug2 first, because WriteLine addresses cells 0–17.
    ''' </summary>
    Private Sub GetDescuentosDelMes()
        sql = "SELECT * FROM NOMINAS WHERE FechaNm>=@Fc AND FechaNm<@Ft;"
        Dim conn As New MySqlConnection(GetMariaDBConnString)
        Dim cmd As MySqlCommand = conn.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Fc", Fc)
        cmd.Parameters.AddWithValue("@Ft", Ft)

        Try
            ' Open and ExecuteReader run inside the Try, so a failure to connect or to query is
            ' caught by this method's Catch and the connection is closed there.
            conn.Open()
            rd = cmd.ExecuteReader


            'se procesan los datos

            While rd.Read

                ' Name parts are trimmed so that leading or trailing spaces never reach
                ' ParseNombrePropio or the grid.
                Nn = Trim(rd.Item("Nombre"))
                Ni = Trim(rd.Item("Inicial"))
                Np = Trim(rd.Item("ApellidoPat"))
                Nm = Trim(rd.Item("ApellidoMat"))

                ' vx(0) takes Nn as it stands after this call, so the grid shows whatever
                ' ParseNombrePropio leaves in Nn.
                ParseNombrePropio(Nn, Ni, Np, Nm)

                vx(0) = Nn
                vx(1) = FechaInvertBackE(rd.Item("FechaNm"))

                ' A NULL amount becomes 0 so that Val and FormatNumber later always get a number.
                ' Because vx is a String array, every amount is stored as text.
                vx(2) = If(IsDBNull(rd.Item("DedAdic1")), 0, rd.Item("DedAdic1")) 'deduccion adicional 1
                vx(3) = Convert.ToString(rd.Item("ComDedAdic1")) 'comentario de la deduccion adicional 1
                ' Convert.ToString turns a NULL comment into an empty string, and a comment stored
                ' as "0" is blanked too, so both appear as an empty cell. The same rule is
                ' repeated for each comment below.
                If vx(3) = "0" Then vx(3) = ""

                vx(4) = If(IsDBNull(rd.Item("DedAdic2")), 0, rd.Item("DedAdic2"))  'deduccion adicional 2
                vx(5) = Convert.ToString(rd.Item("ComDedAdic2")) 'comentario de la deduccion adicional 2
                If vx(5) = "0" Then vx(5) = ""

                vx(6) = If(IsDBNull(rd.Item("DedAdic3")), 0, rd.Item("DedAdic3"))  'deduccion adicional 3
                vx(7) = Convert.ToString(rd.Item("ComDedAdic3")) 'comentario de la deduccion adicional 3
                If vx(7) = "0" Then vx(7) = ""

                vx(8) = If(IsDBNull(rd.Item("Prestamo1")), 0, rd.Item("Prestamo1"))  'Préstamo 1()
                vx(9) = Convert.ToString(rd.Item("ComPrestamo1")) 'comentario del prestamo 1
                If vx(9) = "0" Then vx(9) = ""

                vx(10) = If(IsDBNull(rd.Item("Prestamo2")), 0, rd.Item("Prestamo2"))  'Préstamo 2()
                vx(11) = Convert.ToString(rd.Item("ComPrestamo2")) 'comentario del prestamo 2
                If vx(11) = "0" Then vx(11) = ""

                vx(12) = If(IsDBNull(rd.Item("DedFija1")), 0, rd.Item("DedFija1"))  'deduccion fija 1
                vx(13) = Convert.ToString(rd.Item("ComDedFija1")) 'comentario de la deduccion fija 1
                If vx(13) = "0" Then vx(13) = ""

                vx(14) = If(IsDBNull(rd.Item("DedFija2")), 0, rd.Item("DedFija2"))  'deduccion fija 2
                vx(15) = Convert.ToString(rd.Item("ComDedFija2")) 'comentario de la deduccion fija 2
                If vx(15) = "0" Then vx(15) = ""

                vx(16) = If(IsDBNull(rd.Item("DedFija3")), 0, rd.Item("DedFija3"))  'deduccion fija 3
                vx(17) = Convert.ToString(rd.Item("ComDedFija3")) 'comentario de la deduccion fija 3
                If vx(17) = "0" Then vx(17) = ""


                'se llenan las variables de manera acumulativa
                valCal1 += Val(vx(2)) 'deduccion adicional 1
                ' Val reads the leading numeric part of each text slot, so "12.5" gives 12.5.
                ' valCal1–valCal10 are cleared after every record, so at this point they hold only
                ' the current record's amounts.
                valCal2 += Val(vx(4)) 'deduccion adicional 2
                valCal3 += Val(vx(6)) 'deduccion adicional 3
                valCal4 += Val(vx(8)) 'Préstamo 1
                valCal5 += Val(vx(10)) 'Préstamo 2
                valCal6 += Val(vx(12)) 'deduccion fija 1
                valCal7 += Val(vx(14)) 'deduccion fija 2
                valCal10 += Val(vx(16)) 'deduccion fija 3

                'si el empleado tiene deducciones entonces se hace la impresión en la fila de detalle
                If (valCal1 + valCal2 + valCal3 + valCal4 + valCal5 + valCal6 + valCal7 + valCal10) > 0 Then
                    ' Example: a record with DedAdic1 = 25 and Prestamo1 = 40 and all other
                    ' amounts 0 sums to 65, so a line is written, valcal11 grows by 25 and
                    ' valcal14 by 40. A record whose amounts are all zero writes nothing and
                    ' changes no total.
                    WriteLine()
                    'se actualizan las variables de control de deducciones
                    valcal11 += valCal1 'deduccion adicional 1
                    valcal12 += valCal2 'deduccion adicional 2
                    valcal13 += valCal3 'deduccion adicional 3
                    valcal14 += valCal4 'Préstamo 1
                    valcal15 += valCal5 'Préstamo 2
                    valcal16 += valCal6 'deduccion fija 1
                    valcal17 += valCal7 'deduccion fija 2
                    valcal18 += valCal10 'deduccion fija 3
                End If

                'se hace el reset de las variables
                valCal1 = 0
                ' The reset keeps this record's amounts out of the next record's check and totals.
                valCal2 = 0
                valCal3 = 0
                valCal4 = 0
                valCal5 = 0
                valCal6 = 0
                valCal7 = 0
                valCal10 = 0

            End While

            ' On the normal path the reader is released before its connection is closed and
            ' disposed.
            rd.Dispose()
            conn.Close()
            conn.Dispose()

        Catch ex As Exception
            'si hubiera error se cierra el que este abierto
            If Not rd Is Nothing Then
                ' The reader is closed only if it is still open, and the connection is closed and
                ' disposed either way.
                If Not rd.IsClosed Then
                    rd.Close()
                End If
            End If

            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            conn.Dispose()

            ' The loop stops at the failing record. Lines already written to ug2 and amounts
            ' already added to valcal11–valcal18 stay in place.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    ''' <summary>
    ''' Appends a row to ug2 and fills its 18 cells from vx by position, formatting amounts to two
    ''' decimals. It relies on i2 being the index of the row just added, which means i2 must equal
    ''' the number of rows ug2 held before the call. It then increments i2 to keep that true.
    ''' </summary>
    Private Sub WriteLine()

        With ug2 'grid quincenal 1
            ' AddNew puts the new row at the end of band 0, so Rows(i2) reaches that row only
            ' while i2 matches the count of earlier rows.
            .DisplayLayout.Bands(0).AddNew()
            .Rows(i2).Cells(0).Value = vx(0) 'nombre del empleado
            .Rows(i2).Cells(1).Value = vx(1) 'fecha
            ' FormatNumber rounds to two decimals using the current culture's separators. For
            ' example, 1234.5 becomes 1,234.50 under a culture that uses commas for thousands. The
            ' text is stored as-is because every column is typed String.
            .Rows(i2).Cells(2).Value = FormatNumber(vx(2), 2) 'deduccion adicional 1
            .Rows(i2).Cells(3).Value = vx(3) 'comentario de la deduccion adicional 1
            .Rows(i2).Cells(4).Value = FormatNumber(vx(4), 2) 'deduccion adicional 2
            .Rows(i2).Cells(5).Value = vx(5) 'comentario de la deduccion adicional 2
            .Rows(i2).Cells(6).Value = FormatNumber(vx(6), 2) 'deduccion adicional 3
            .Rows(i2).Cells(7).Value = vx(7) 'comentario de la deduccion adicional 3
            .Rows(i2).Cells(8).Value = FormatNumber(vx(8), 2) 'Préstamo 1
            .Rows(i2).Cells(9).Value = vx(9) 'comentario del prestamo 1
            .Rows(i2).Cells(10).Value = FormatNumber(vx(10), 2) 'Préstamo 2
            .Rows(i2).Cells(11).Value = vx(11) 'comentario del prestamo 2
            .Rows(i2).Cells(12).Value = FormatNumber(vx(12), 2) 'deduccion fija 1
            .Rows(i2).Cells(13).Value = vx(13) 'comentario de la deduccion fija 1
            .Rows(i2).Cells(14).Value = FormatNumber(vx(14), 2) 'deduccion fija 2
            .Rows(i2).Cells(15).Value = vx(15) 'comentario de la deduccion fija 2
            .Rows(i2).Cells(16).Value = FormatNumber(vx(16), 2) 'deduccion fija 3
            .Rows(i2).Cells(17).Value = vx(17) 'comentario de la deduccion fija 3
        End With

        'ahora se incrementa el contador de las lineas impresa
        i2 += 1

    End Sub
    ''' <summary>
    ''' Rebuilds dataTable2 with 18 string columns and binds it to ug2 as a read-only grid with
    ''' alternating row colours and no row selectors. It must run before GetDescuentosDelMes,
    ''' because WriteLine fills cells 0–17 by index.
    ''' </summary>
    Private Sub SetDetailGridForDed()
        'esta funcion configura la tabla que se desplega el grid correspondiente a las deducciones adicionales cuando se opta por la opcion que el bono abarca un semestre

        Dim x As DataColumn

        'este grid es para los dos grid inferiores que cubren 15 semanas
        With ug2.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "DETALLE DE DEDUCCIONES"
                .Override.AllowUpdate = DefaultableBoolean.False
            End With

            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Right
        End With

        ' Clearing first lets the method run again without duplicating columns. Running it again
        ' also drops every line WriteLine has already added.
        dataTable2.Columns.Clear()
        dataTable2.Rows.Clear()
        '---------------------------------------
        '---------------------------------------
        '---------------------------------------
        '-----Columns Definitions--------------
        x = New DataColumn
        ' The column order is shared with WriteLine: name, date, then each amount followed by its
        ' comment column.
        x = New DataColumn("Nombre", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Fecha", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("D Adic 1", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen DA1", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("D Adic 2", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen DA2", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("D Adic 3", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen DA3", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Préstamo 1", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen P1", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Préstamo 2", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen P2", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("D Fija 1", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen DF1", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("D Fija 2", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen DF2", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("D Fija 3", GetType(String))
        dataTable2.Columns.Add(x)
        x = New DataColumn("Comen DF3", GetType(String))
        dataTable2.Columns.Add(x)

        x = Nothing

        ' The grid is bound only after all columns exist, so it picks up the full set of 18.
        ug2.DataSource = dataTable2
        ug2.DataBind()

    End Sub
    ''' <summary>
    ''' Builds the period text from MC, MT and AnoInUse and lays out ug1 as a 14-column summary with
    ''' 26 labelled rows whose total columns start empty. It then shows the period label and the two
    ''' buttons, resets ts and copies valor8 into FechaEnUso.
    ''' </summary>
    Private Sub ShowHeadingForAjusteNomina()

        'se prepara el encabezado principal
        valor5 = "Cubre de " & CambiarNumericoAMes(MC, False) & " " & AnoInUse
        ' Example: MC = 11 and MT = 2 gives an ending month earlier than the start, so the end
        ' year is AnoInUse + 1. MC = 1 and MT = 6 keeps AnoInUse, and equal months also stay in
        ' the same year.
        If MT < MC Then
            valor6 = AnoInUse + 1
        Else
            valor6 = AnoInUse
        End If
        ' valor6 is reused: first it holds the closing year, then the whole "hasta" phrase that is
        ' appended to valor5.
        valor6 = " hasta " & CambiarNumericoAMes(MT, False) & " " & valor6
        valor5 = valor5 & valor6

        '------------------------------------------------------------------------------
        'se estable el grid con el que vamos a estar trabajando
        '------------------------------------------------------------------------------
        ug1.BringToFront()
        ' ug1 is brought to the front and made visible and enabled before its layout and data are
        ' set.
        ug1.Visible = True
        ug1.Enabled = True

        Dim x As DataColumn
        With ug1.DisplayLayout

            With .Bands(0)
                .HeaderVisible = True
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                .Override.AllowUpdate = DefaultableBoolean.False
                .Header.Caption = "TOTAL GENERAL: " & valor5
            End With

            '---------------------------------------------
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.ColumnSizingArea = ColumnSizingArea.EntireColumn 'esto se usa para dar form al ancho de las columnas
            .Override.AllowColSizing = AllowColSizing.Free 'esto se usa para darle form al ancho de las columnas
        End With

        ' Columns are cleared before new ones are defined so that repeated calls start from an
        ' empty table.
        dataTable.Columns.Clear() 'es necesario limpiar las columnas
        dataTable.Rows.Clear() 'es necesario limpiar las filas
        '---------------------------------------
        '---------------------------------------
        '---------------------------------------
        '-----Columns Definitions--------------
        x = New DataColumn
        ' Every total column is typed String, so any value later placed in it is stored as display
        ' text.
        x = New DataColumn("DESCRIPCION", GetType(String)) : dataTable.Columns.Add(x) 'l-descripcion de la linea
        x = New DataColumn("TOTALA", GetType(String)) : dataTable.Columns.Add(x) 'l-total general de pagos
        x = New DataColumn("TOTALB", GetType(String)) : dataTable.Columns.Add(x) 'l-total del seguro social retenido
        x = New DataColumn("TOTALC", GetType(String)) : dataTable.Columns.Add(x) 'l-total de Income retenido
        x = New DataColumn("TOTALD", GetType(String)) : dataTable.Columns.Add(x) 'l-total de incapacidad retenida
        x = New DataColumn("TOTALE", GetType(String)) : dataTable.Columns.Add(x) 'l-total del seguro choferil retenido
        x = New DataColumn("TOTALF", GetType(String)) : dataTable.Columns.Add(x) 'l-total de las deducciones adicionales
        x = New DataColumn("TOTALG", GetType(String)) : dataTable.Columns.Add(x) 'l-total de las deducciones fijas
        x = New DataColumn("TOTALH", GetType(String)) : dataTable.Columns.Add(x) 'l-total de fondo del retiro
        x = New DataColumn("TOTALI", GetType(String)) : dataTable.Columns.Add(x) 'l-total del plan cualificado
        x = New DataColumn("TOTALJ", GetType(String)) : dataTable.Columns.Add(x) 'l-total del plan no cualicado
        x = New DataColumn("TOTALK", GetType(String)) : dataTable.Columns.Add(x) 'l-total de otras deducciones
        x = New DataColumn("TOTALL", GetType(String)) : dataTable.Columns.Add(x) 'l-total de neto
        x = New DataColumn("TOTALM", GetType(String)) : dataTable.Columns.Add(x) 'l-total de la suma de todo

        x = Nothing

        ' These 26 rows come in a fixed order, and anything that finds a row by position depends
        ' on it. Inserting a row shifts every row below it.
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total de Pagos" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Seg Soc/Medicare Retenido" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Income Tax Retenido" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Incapacidad Retenida" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Seg Choferil Retenido" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Deducción Adicional 1" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Deducción Adicional 2" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Deducción Adicional 3" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Préstamo 1" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Préstamo 2" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total Deducción Adicional" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Deducción Fija 1" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Deducción Fija 2" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Deducción Fija 3" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total Deducción Fija" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Fondo del Retiro" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Ded Plan Cualificado 1" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Ded Plan Cualificado 2" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total Plan Cualificado" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Ded Plan No Cualificado" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Ded Otras (detalle Click)" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total Neto Nóminas" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Pago No Tributable 1" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Pago No Tributable 2" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total Pago No Tributable" : dataTable.Rows.Add(Row)
        Row = dataTable.NewRow() : Row("DESCRIPCION") = "Total Neto" : dataTable.Rows.Add(Row)

        ug1.DataSource = dataTable
        ug1.DataBind()

        'Esto es para deshabilitar el encabezado
        With ug1.DisplayLayout.Bands(0)
            ' Blanking the total captions leaves DESCRIPCION as the only visible column header,
            ' while the band caption carries the period.
            .Columns("TOTALA").Header.Caption = ""
            .Columns("TOTALB").Header.Caption = ""
            .Columns("TOTALC").Header.Caption = ""
            .Columns("TOTALD").Header.Caption = ""
            .Columns("TOTALE").Header.Caption = ""
            .Columns("TOTALF").Header.Caption = ""
            .Columns("TOTALG").Header.Caption = ""
            .Columns("TOTALH").Header.Caption = ""
            .Columns("TOTALI").Header.Caption = ""
            .Columns("TOTALJ").Header.Caption = ""
            .Columns("TOTALK").Header.Caption = ""
            .Columns("TOTALL").Header.Caption = ""
            .Columns("TOTALM").Header.Caption = ""
            ' TOTALM is the only column given a fixed width of 140.
            .Columns("TOTALM").Width = 140
        End With

        lbPeriodo.Text = valor5
        lbPeriodo.Visible = True
        ' The two buttons become visible once the summary layout and period text are in place.
        ub05.Visible = True
        ub06.Visible = True
        ts = 0
        ' FechaEnUso takes valor8 as it was before this call, since this method never assigns
        ' valor8.
        FechaEnUso = valor8
        ug1.Focus()

    End Sub
End Class
