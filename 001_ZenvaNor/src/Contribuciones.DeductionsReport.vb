Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing
Imports ConvertUtility
Imports Gnostice.PDFOne.PDFPrinter
Imports Gnostice.PDFOne
Imports Ionic.Zip

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks cells 1 through 8 of the first 40 rows of ug1 and the captions of columns 1 through
    ''' 8, leaving column 0 untouched. It assumes ug1 already has at least 40 rows and 9 columns,
    ''' because indexing past either limit throws.
    ''' </summary>
    Private Sub CleanDataOfGrid()
        Dim x As Integer
        For x = 0 To 39
            With ug1
                .Rows(x).Cells(1).Value = ""
                .Rows(x).Cells(2).Value = ""
                .Rows(x).Cells(3).Value = ""
                .Rows(x).Cells(4).Value = ""
                .Rows(x).Cells(5).Value = ""
                .Rows(x).Cells(6).Value = ""
                .Rows(x).Cells(7).Value = ""
                .Rows(x).Cells(8).Value = ""
            End With

        Next

        Dim b = ug1.DisplayLayout.Bands(0)

        b.Columns(1).Header.Caption = ""
        b.Columns(2).Header.Caption = ""
        b.Columns(3).Header.Caption = ""
        b.Columns(4).Header.Caption = ""
        b.Columns(5).Header.Caption = ""
        b.Columns(6).Header.Caption = ""
        b.Columns(7).Header.Caption = ""
        b.Columns(8).Header.Caption = ""

    End Sub
    ''' <summary>
    ''' Rebuilds ug2 as a deductions report. It first loads each month from the current month MC up
    ''' to the target month MT and adds a totals row. It then collects every distinct expense code
    ''' that received a positive amount, sums each code, and appends a summary block. If the eight
    ''' column totals add up to zero, it shows a message and stops, leaving ug2 empty.
    ''' </summary>
    Private Sub ProcesarInformeDeducciones()
        ' The wait cursor and FlagStart stay set for the whole run and are cleared on both exits:
        ' the early return when nothing was deducted, and the normal end.
        Me.UseWaitCursor = True
        FlagStart = True
        TomarMesComienzo()

        ' vx gets 18 slots, 0 to 17, one for each ug2 column written by the totals row below.
        ReDim vx(17)
        ' GastosID and GastosNb are parallel lists: GastosNb(k) holds the running sum for the code
        ' GastosID(k). Both must be cleared together so their indexes stay aligned.
        GastosID.Clear()
        GastosNb.Clear()
        i3 = 0
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        valCal4 = 0
        valCal5 = 0
        valCal6 = 0
        valCal7 = 0
        valCal10 = 0
        valcal11 = 0
        valcal12 = 0
        valcal13 = 0
        valcal14 = 0
        valcal15 = 0
        valcal16 = 0
        valcal17 = 0
        valcal18 = 0

        With ug2

            ' Selects every row of ug2 and deletes them; the False argument suppresses the
            ' confirmation prompt, so the grid empties without user input.
            .Selected.Rows.AddRange(CType(.Rows.All, UltraGridRow()))
            .DeleteSelectedRows(False)
        End With

        i2 = 0

        ' Each month block runs only when MC equals that month and MT has reached it, and then
        ' advances MC. The chain of Ifs therefore walks consecutive months in one pass. For
        ' example, MC = 3 and MT = 5 runs March, April and May, then stops with MC = 6. Fc and Ft
        ' are yyyyMMdd strings built from AnoInUse and set before each GetDescuentosDelMes call.
        If MC = 1 And MT >= 1 Then
            'Enero
            Fc = AnoInUse & "0101"
            Ft = AnoInUse & "0131"
            GetDescuentosDelMes()
            MC = 2
        End If


        If MC = 2 And MT >= 2 Then
            'Febrero
            Fc = AnoInUse & "0201"
            Ft = AnoInUse & "0229"
            GetDescuentosDelMes()
            MC = 3
        End If

        If MC = 3 And MT >= 3 Then
            'Marzo
            Fc = AnoInUse & "0301"
            Ft = AnoInUse & "0331"
            GetDescuentosDelMes()
            MC = 4
        End If

        If MC = 4 And MT >= 4 Then
            'Abril
            Fc = AnoInUse & "0401"
            Ft = AnoInUse & "0430"
            GetDescuentosDelMes()
            MC = 5
        End If


        If MC = 5 And MT >= 5 Then
            'Mayo
            Fc = AnoInUse & "0501"
            Ft = AnoInUse & "0531"

            GetDescuentosDelMes()
            MC = 6
        End If


        If MC = 6 And MT >= 6 Then
            'Junio
            Fc = AnoInUse & "0601"
            Ft = AnoInUse & "0630"

            GetDescuentosDelMes()
            MC = 7
        End If


        If MC = 7 And MT >= 7 Then
            'Julio
            Fc = AnoInUse & "0701"
            Ft = AnoInUse & "0731"
            GetDescuentosDelMes()
            MC = 8
        End If

        If MC = 8 And MT >= 8 Then
            'Agosto
            Fc = AnoInUse & "0801"
            Ft = AnoInUse & "0831"
            GetDescuentosDelMes()
            MC = 9
        End If


        If MC = 9 And MT >= 9 Then
            'Septiembre
            Fc = AnoInUse & "0901"
            Ft = AnoInUse & "0930"

            GetDescuentosDelMes()
            MC = 10
        End If

        If MC = 10 And MT >= 10 Then
            'Octubre
            Fc = AnoInUse & "1001"
            Ft = AnoInUse & "1031"
            GetDescuentosDelMes()
            MC = 11
        End If

        If MC = 11 And MT >= 11 Then
            'Noviembre
            Fc = AnoInUse & "1101"
            Ft = AnoInUse & "1130"
            GetDescuentosDelMes()
            MC = 12
        End If

        ' Unlike the earlier blocks, December requires MT to be exactly 12 and does not advance
        ' MC.
        If MC = 12 And MT = 12 Then
            'Diciembre
            Fc = AnoInUse & "1201"
            Ft = AnoInUse & "1231"
            GetDescuentosDelMes()
        End If

        ' valcal11 through valcal18 were zeroed at the start and become the totals written to
        ' amount columns 2, 4, …, 16 of the totals row. A zero sum means no month in the range
        ' produced any deduction.
        valcal = valcal11 + valcal12 + valcal13 + valcal14 + valcal15 + valcal16 + valcal17 + valcal18

        If valcal = 0 Then
            FlagStart = False
            Me.UseWaitCursor = False
            MsgId = "NoExitenDedEsosMeses"
            Call ErrMsgDialog.ShowDialog()
            ' ComboBox1 is re-enabled so the user can choose another range after the message.
            ComboBox1.Enabled = True
            Return

        End If
        ' The totals row follows the grid layout: label in slot 0, amounts in even slots 2 to 16,
        ' blanks in the odd code slots.
        vx(0) = "TOTALES"
        vx(1) = ""
        vx(2) = CStr(valcal11)
        vx(3) = ""
        vx(4) = CStr(valcal12)
        vx(5) = ""
        vx(6) = CStr(valcal13)
        vx(7) = ""
        vx(8) = CStr(valcal14)
        vx(9) = ""
        vx(10) = CStr(valcal15)
        vx(11) = ""
        vx(12) = CStr(valcal16)
        vx(13) = ""
        vx(14) = CStr(valcal17)
        vx(15) = ""
        vx(16) = CStr(valcal18)
        vx(17) = ""

        WriteLine()

        i2 = 0
        i = 0
        i3 = 0
        valcal = 0
        ValCalT1 = 0
        ValCalT2 = 0
        ValCalT3 = 0
        ValCalT4 = 0
        ValCalT5 = 0
        ValCalT6 = 0
        ValCalT7 = 0
        Dim GtoID As String = ""

        With ug2
            ' Each row holds eight amount/code pairs: amounts in cells 2, 4, …, 16 and their
            ' expense codes in the next cell, 3, 5, …, 17. The index i2 walks the rows in step
            ' with the For Each, so it must advance before the Continue For below.
            For Each Row As UltraGridRow In ug2.Rows
                valcal = Val(.Rows(i2).Cells(2).Value)
                valor = CStr(.Rows(i2).Cells(3).Value)
                valCal1 = Val(.Rows(i2).Cells(4).Value)
                valor1 = CStr(.Rows(i2).Cells(5).Value)
                valCal2 = Val(.Rows(i2).Cells(6).Value)
                valor2 = CStr(.Rows(i2).Cells(7).Value)
                valCal3 = Val(.Rows(i2).Cells(8).Value)
                valor3 = CStr(.Rows(i2).Cells(9).Value)
                valCal4 = Val(.Rows(i2).Cells(10).Value)
                valor4 = CStr(.Rows(i2).Cells(11).Value)
                valCal5 = Val(.Rows(i2).Cells(12).Value)
                valor5 = CStr(.Rows(i2).Cells(13).Value)
                valCal6 = Val(.Rows(i2).Cells(14).Value)
                valor6 = CStr(.Rows(i2).Cells(15).Value)
                valCal10 = Val(.Rows(i2).Cells(16).Value)
                GtoID = CStr(.Rows(i2).Cells(17).Value)
                i2 += 1

                Dim ValTemp As Decimal = valcal + valCal1 + valCal2 + valCal3 + valCal4 + valCal5 + valCal6 + valCal10
                ' Rows whose eight amounts sum to zero add no codes and are skipped, as is the
                ' "TOTALES" row.
                If ValTemp = 0 OrElse CStr(Row.Cells(0).Value) = "TOTALES" Then
                    Continue For

                End If

                ' Each positive amount registers its code once; CheckIfGastoExiste sets answer to
                ' 1 only when c is not yet in GastosID. A new code starts with a zero sum, which
                ' is filled in later.
                If valcal > 0 Then
                    c = valor
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

                If valCal1 > 0 Then
                    c = valor1
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If
                If valCal2 > 0 Then

                    c = valor2
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

                If valCal3 > 0 Then
                    c = valor3
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

                If valCal4 > 0 Then

                    c = valor4
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

                If valCal5 > 0 Then
                    c = valor5
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

                If valCal6 > 0 Then
                    c = valor6
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

                If valCal10 > 0 Then
                    c = GtoID
                    Call CheckIfGastoExiste()

                    If answer = 1 Then
                        GastosID.Add(c)
                        GastosNb.Add(0)
                    End If
                End If

            Next


            ' i3 rises in step with i, so SumTotalesGastos adds into GastosNb(i3), the sum paired
            ' with GastosID(i). For example, code "A" with 100 in one row and 50 in another ends
            ' at 150.
            For i = 0 To GastosID.Count - 1
                c = GastosID(i)
                Call SumTotalesGastos()
                i3 += 1
            Next

        End With


        With ug2

            ' After the scan, i2 equals the row count, so each AddNew row is reached at Rows(i2).
            ' A "Resumen" header row is followed by one row per code.
            .DisplayLayout.Bands(0).AddNew()
            .Rows(i2).Cells(0).Value = "Resumen"
            i2 += 1
            For i = 0 To GastosID.Count - 1
                .DisplayLayout.Bands(0).AddNew()
                ' A code stored as an empty string is shown as "Sin ID"; its sum still appears in
                ' column 2 with two decimals.
                If GastosID(i) = "" Then
                    .Rows(i2).Cells(0).Value = "Sin ID"
                Else
                    .Rows(i2).Cells(0).Value = GastosID(i)
                End If
                .Rows(i2).Cells(2).Value = FormatNumber(GastosNb(i), 2)
                i2 += 1

            Next

            .DisplayLayout.PerformAutoResizeColumns(True,
                                                    PerformAutoSizeType.VisibleRows)
            .DataSource = dataTable2

            ug2.DataBind()

        End With
        ' Swaps the view: the input panel and ug1 are hidden or disabled, and the report grid and
        ' buttons ub05 and ub06 are shown and focused.
        Panel1.Visible = False
        ug1.Enabled = False

        ub05.Visible = True
        ub06.Visible = True
        ug2.Enabled = True
        ug2.Visible = True
        ug2.BringToFront()
        ug2.Focus()

        FlagStart = False
        Me.UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' Linear search of GastosID for c. It leaves answer at 0 when c is found and sets it to 1 when
    ''' c is absent. It uses the shared counter i, so it must not be called from inside a loop
    ''' driven by i.
    ''' </summary>
    Private Sub CheckIfGastoExiste()
        answer = 0
        For i = 0 To GastosID.Count - 1
            If GastosID(i) = c Then
                Return
            End If

        Next
        answer = 1


    End Sub
    ''' <summary>
    ''' Adds every positive amount whose paired code equals c into GastosNb(i3). The pairs in
    ''' cells 2 through 17 are examined.
    ''' </summary>
    Private Sub SumTotalesGastos()
        i4 = 0

        With ug2
            For Each Row As UltraGridRow In ug2.Rows
                ' Scanning stops at the "TOTALES" row, so the totals line and anything after it
                ' are never added into a code's sum.
                If ug2.Rows(i4).Cells(0).Value = "TOTALES" Then
                    Exit For
                End If


                valcal = Val(.Rows(i4).Cells(2).Value)
                ' A pair counts only when its code matches c and its amount is positive. Zero
                ' amounts and negative amounts are ignored.
                If c = .Rows(i4).Cells(3).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If

                valcal = Val(.Rows(i4).Cells(4).Value)
                If c = .Rows(i4).Cells(5).Value And valcal > 0 Then
                    GastosNb(i3) += valcal

                End If


                valcal = Val(.Rows(i4).Cells(6).Value)
                If c = .Rows(i4).Cells(7).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If


                valcal = Val(.Rows(i4).Cells(8).Value)
                If c = .Rows(i4).Cells(9).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If

                valcal = Val(.Rows(i4).Cells(10).Value)
                If c = .Rows(i4).Cells(11).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If

                valcal = Val(.Rows(i4).Cells(12).Value)
                If c = .Rows(i4).Cells(13).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If

                valcal = Val(.Rows(i4).Cells(14).Value)
                If c = .Rows(i4).Cells(15).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If

                valcal = Val(.Rows(i4).Cells(16).Value)
                If c = .Rows(i4).Cells(17).Value And valcal > 0 Then
                    GastosNb(i3) += valcal
                End If

                ' i4 is the row index used by the lookups and advances once per pass of the For
                ' Each, keeping the two in step.
                i4 += 1

            Next


        End With

    End Sub


End Class
