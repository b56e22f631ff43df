Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid
Imports Ionic.Zip
Imports Infragistics.Win.UltraWinEditors
Imports Newtonsoft.Json
Imports Infragistics.Win
Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps sixteen deposit rows, each made of a date box mFec, a combo cb, text boxes tbNB and
    ''' tbCk and a numeric un, and prints the stored payments for one tax form and year. Rows are
    ''' moved by copying values between controls with the same number. MoveLine closes the gap left
    ''' by the row in Lin by pulling later rows up. InsertLine opens a blank row by pushing rows
    ''' down from the bottom. Printing runs in two steps: PrintPagosCMD sets Frm and rv and counts
    ''' the matching PagosPlanillas rows, and only a non-zero count reaches PrintPagos, which lays
    ''' out the PDF through the shared fields cux, cuy and b.
    ''' </summary>
    Private Sub MoveLine()
        ' DeleteLine blanks row Lin first. For rows 1 to 15 that blank is overwritten by the copy
        ' from the row below, so the clear only lasts when Lin is 16.
        DeleteLine()
        ' Lin goes up by one so that the cascade below starts at the first row that must move up:
        ' Lin 3 becomes 4, so row 4 is copied into row 3. A Lin of 16, or one outside 1 to 16,
        ' leaves the method here.
        If Lin = 1 Then
            Lin = 2
        ElseIf Lin = 2 Then
            Lin = 3
        ElseIf Lin = 3 Then
            Lin = 4
        ElseIf Lin = 4 Then
            Lin = 5
        ElseIf Lin = 5 Then
            Lin = 6
        ElseIf Lin = 6 Then
            Lin = 7
        ElseIf Lin = 7 Then
            Lin = 8
        ElseIf Lin = 8 Then
            Lin = 9
        ElseIf Lin = 9 Then
            Lin = 10
        ElseIf Lin = 10 Then
            Lin = 11
        ElseIf Lin = 11 Then
            Lin = 12
        ElseIf Lin = 12 Then
            Lin = 13
        ElseIf Lin = 13 Then
            Lin = 14
        ElseIf Lin = 14 Then
            Lin = 15
        ElseIf Lin = 15 Then
            Lin = 16
        Else
            Exit Sub
        End If
        'Move lines up if Line was deleted
        If Lin = 2 Then
            mFec01.Text = mFec02.Text
            cb01.Text = cb02.Text
            tbNB01.Text = tbNB02.Text
            tbCk01.Text = tbCk02.Text
            un01.Value = un02.Value
            Lin = 3
        End If
        If Lin = 3 Then
            mFec02.Text = mFec03.Text
            cb02.Text = cb03.Text
            tbNB02.Text = tbNB03.Text
            tbCk02.Text = tbCk03.Text
            un02.Value = un03.Value
            Lin = 4
        End If
        If Lin = 4 Then
            mFec03.Text = mFec04.Text
            cb03.Text = cb04.Text
            tbNB03.Text = tbNB04.Text
            tbCk03.Text = tbCk04.Text
            un03.Value = un04.Value
            Lin = 5
        End If
        If Lin = 5 Then
            mFec04.Text = mFec05.Text
            cb04.Text = cb05.Text
            tbNB04.Text = tbNB05.Text
            tbCk04.Text = tbCk05.Text
            un04.Value = un05.Value
            Lin = 6
        End If
        If Lin = 6 Then
            mFec05.Text = mFec06.Text
            cb05.Text = cb06.Text
            tbNB05.Text = tbNB06.Text
            tbCk05.Text = tbCk06.Text
            un05.Value = un06.Value
            Lin = 7
        End If
        If Lin = 7 Then
            mFec06.Text = mFec07.Text
            cb06.Text = cb07.Text
            tbNB06.Text = tbNB07.Text
            tbCk06.Text = tbCk07.Text
            un06.Value = un07.Value
            Lin = 8
        End If
        If Lin = 8 Then
            mFec07.Text = mFec08.Text
            cb07.Text = cb08.Text
            tbNB07.Text = tbNB08.Text
            tbCk07.Text = tbCk08.Text
            un07.Value = un08.Value
            Lin = 9
        End If
        If Lin = 9 Then
            mFec08.Text = mFec09.Text
            cb08.Text = cb09.Text
            tbNB08.Text = tbNB09.Text
            tbCk08.Text = tbCk09.Text
            un08.Value = un09.Value
            Lin = 10
        End If
        If Lin = 10 Then
            mFec09.Text = mFec10.Text
            cb09.Text = cb10.Text
            tbNB09.Text = tbNB10.Text
            tbCk09.Text = tbCk10.Text
            un09.Value = un10.Value
            Lin = 11
        End If
        If Lin = 11 Then
            mFec10.Text = mFec11.Text
            cb10.Text = cb11.Text
            tbNB10.Text = tbNB11.Text
            tbCk10.Text = tbCk11.Text
            un10.Value = un11.Value
            Lin = 12
        End If
        If Lin = 12 Then
            mFec11.Text = mFec12.Text
            cb11.Text = cb12.Text
            tbNB11.Text = tbNB12.Text
            tbCk11.Text = tbCk12.Text
            un11.Value = un12.Value
            Lin = 13
        End If
        If Lin = 13 Then
            mFec12.Text = mFec13.Text
            cb12.Text = cb13.Text
            tbNB12.Text = tbNB13.Text
            tbCk12.Text = tbCk13.Text
            un12.Value = un13.Value
            Lin = 14
        End If
        If Lin = 14 Then
            mFec13.Text = mFec14.Text
            cb13.Text = cb14.Text
            tbNB13.Text = tbNB14.Text
            tbCk13.Text = tbCk14.Text
            un13.Value = un14.Value
            Lin = 15
        End If
        If Lin = 15 Then
            mFec14.Text = mFec15.Text
            cb14.Text = cb15.Text
            tbNB14.Text = tbNB15.Text
            tbCk14.Text = tbCk15.Text
            un14.Value = un15.Value
            Lin = 16
        End If
        If Lin = 16 Then
            mFec15.Text = mFec16.Text
            cb15.Text = cb16.Text
            tbNB15.Text = tbNB16.Text
            tbCk15.Text = tbCk16.Text
            un15.Value = un16.Value
            ' Row 16 is emptied after its content moves up, so a deletion always leaves the last
            ' row blank.
            mFec16.Text = ""
            cb16.Text = ""
            tbNB16.Text = ""
            tbCk16.Text = ""
            un16.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Clears the row numbered by Lin: the four texts become empty and the amount becomes zero. A
    ''' Lin outside 1 to 16 matches no block and changes nothing, and Lin itself is only read here.
    ''' </summary>
    Private Sub DeleteLine()
        If Lin = 1 Then
            mFec01.Text = ""
            cb01.Text = ""
            tbNB01.Text = ""
            tbCk01.Text = ""
            un01.Value = 0
        End If
        If Lin = 2 Then
            mFec02.Text = ""
            cb02.Text = ""
            tbNB02.Text = ""
            tbCk02.Text = ""
            un02.Value = 0
        End If
        If Lin = 3 Then
            mFec03.Text = ""
            cb03.Text = ""
            tbNB03.Text = ""
            tbCk03.Text = ""
            un03.Value = 0
        End If
        If Lin = 4 Then
            mFec04.Text = ""
            cb04.Text = ""
            tbNB04.Text = ""
            tbCk04.Text = ""
            un04.Value = 0
        End If
        If Lin = 5 Then
            mFec05.Text = ""
            cb05.Text = ""
            tbNB05.Text = ""
            tbCk05.Text = ""
            un05.Value = 0
        End If
        If Lin = 6 Then
            mFec06.Text = ""
            cb06.Text = ""
            tbNB06.Text = ""
            tbCk06.Text = ""
            un06.Value = 0
        End If
        If Lin = 7 Then
            mFec07.Text = ""
            cb07.Text = ""
            tbNB07.Text = ""
            tbCk07.Text = ""
            un07.Value = 0
        End If
        If Lin = 8 Then
            mFec08.Text = ""
            cb08.Text = ""
            tbNB08.Text = ""
            tbCk08.Text = ""
            un08.Value = 0
        End If
        If Lin = 9 Then
            mFec09.Text = ""
            cb09.Text = ""
            tbNB09.Text = ""
            tbCk09.Text = ""
            un09.Value = 0
        End If
        If Lin = 10 Then
            mFec10.Text = ""
            cb10.Text = ""
            tbNB10.Text = ""
            tbCk10.Text = ""
            un10.Value = 0
        End If
        If Lin = 11 Then
            mFec11.Text = ""
            cb11.Text = ""
            tbNB11.Text = ""
            tbCk11.Text = ""
            un11.Value = 0
        End If
        If Lin = 12 Then
            mFec12.Text = ""
            cb12.Text = ""
            tbNB12.Text = ""
            tbCk12.Text = ""
            un12.Value = 0
        End If
        If Lin = 13 Then
            mFec13.Text = ""
            cb13.Text = ""
            tbNB13.Text = ""
            tbCk13.Text = ""
            un13.Value = 0
        End If
        If Lin = 14 Then
            mFec14.Text = ""
            cb14.Text = ""
            tbNB14.Text = ""
            tbCk14.Text = ""
            un14.Value = 0
        End If
        If Lin = 15 Then
            mFec15.Text = ""
            cb15.Text = ""
            tbNB15.Text = ""
            tbCk15.Text = ""
            un15.Value = 0
        End If
        If Lin = 16 Then
            mFec16.Text = ""
            cb16.Text = ""
            tbNB16.Text = ""
            tbCk16.Text = ""
            un16.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Handles the fourteen insert buttons and opens a blank row at the button's position, pushing
    ''' that row and every row below it down by one. A choice among rb1 to rb4 and a tax form among
    ''' rbT1 to rbT5 are both required. Without them, focus returns to the first date box and
    ''' nothing moves.
    ''' </summary>
    Private Sub InsertLine(sender As Object, e As EventArgs) Handles ub49.Click, ub44.Click, ub39.Click, ub48.Click, ub43.Click, ub38.Click, ub47.Click, ub42.Click, ub37.Click, ub46.Click, ub41.Click, ub36.Click, ub45.Click, ub40.Click
        'Evaluation
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And rb4.Checked = False Then
            mFec01.Focus() : Exit Sub
        End If
        If rbT1.Checked = False And rbT2.Checked = False And rbT3.Checked = False And rbT4.Checked = False And rbT5.Checked = False Then
            mFec01.Focus() : Exit Sub
        End If
        ' The row comes from the name of the form's active control, not from sender. ub36 maps to
        ' row 2 and each later button to the next row, up to ub49 for row 15, so no button inserts
        ' above row 1. b is also written by the print methods, so a name not listed here leaves b
        ' at its last value.
        If Me.ActiveControl.Name = "ub36" Then b = 2
        If Me.ActiveControl.Name = "ub37" Then b = 3
        If Me.ActiveControl.Name = "ub38" Then b = 4
        If Me.ActiveControl.Name = "ub39" Then b = 5
        If Me.ActiveControl.Name = "ub40" Then b = 6
        If Me.ActiveControl.Name = "ub41" Then b = 7
        If Me.ActiveControl.Name = "ub42" Then b = 8
        If Me.ActiveControl.Name = "ub43" Then b = 9
        If Me.ActiveControl.Name = "ub44" Then b = 10
        If Me.ActiveControl.Name = "ub45" Then b = 11
        If Me.ActiveControl.Name = "ub46" Then b = 12
        If Me.ActiveControl.Name = "ub47" Then b = 13
        If Me.ActiveControl.Name = "ub48" Then b = 14
        If Me.ActiveControl.Name = "ub49" Then b = 15
        'Move data down...
        If b <= 15 Then
            mFec16.Text = mFec15.Text
            cb16.Text = cb15.Text
            tbNB16.Text = tbNB15.Text
            tbCk16.Text = tbCk15.Text
            un16.Value = un15.Value
        End If
        If b <= 14 Then
            mFec15.Text = mFec14.Text
            cb15.Text = cb14.Text
            tbNB15.Text = tbNB14.Text
            tbCk15.Text = tbCk14.Text
            un15.Value = un14.Value
        End If
        If b <= 13 Then
            mFec14.Text = mFec13.Text
            cb14.Text = cb13.Text
            tbNB14.Text = tbNB13.Text
            tbCk14.Text = tbCk13.Text
            un14.Value = un13.Value
        End If
        If b <= 12 Then
            mFec13.Text = mFec12.Text
            cb13.Text = cb12.Text
            tbNB13.Text = tbNB12.Text
            tbCk13.Text = tbCk12.Text
            un13.Value = un12.Value
        End If
        If b <= 11 Then
            mFec12.Text = mFec11.Text
            cb12.Text = cb11.Text
            tbNB12.Text = tbNB11.Text
            tbCk12.Text = tbCk11.Text
            un12.Value = un11.Value
        End If
        If b <= 10 Then
            mFec11.Text = mFec10.Text
            cb11.Text = cb10.Text
            tbNB11.Text = tbNB10.Text
            tbCk11.Text = tbCk10.Text
            un11.Value = un10.Value
        End If
        If b <= 9 Then
            mFec10.Text = mFec09.Text
            cb10.Text = cb09.Text
            tbNB10.Text = tbNB09.Text
            tbCk10.Text = tbCk09.Text
            un10.Value = un09.Value
        End If
        If b <= 8 Then
            mFec09.Text = mFec08.Text
            cb09.Text = cb08.Text
            tbNB09.Text = tbNB08.Text
            tbCk09.Text = tbCk08.Text
            un09.Value = un08.Value
        End If
        If b <= 7 Then
            mFec08.Text = mFec07.Text
            cb08.Text = cb07.Text
            tbNB08.Text = tbNB07.Text
            tbCk08.Text = tbCk07.Text
            un08.Value = un07.Value
        End If
        If b <= 6 Then
            mFec07.Text = mFec06.Text
            cb07.Text = cb06.Text
            tbNB07.Text = tbNB06.Text
            tbCk07.Text = tbCk06.Text
            un07.Value = un06.Value
        End If
        If b <= 5 Then
            mFec06.Text = mFec05.Text
            cb06.Text = cb05.Text
            tbNB06.Text = tbNB05.Text
            tbCk06.Text = tbCk05.Text
            un06.Value = un05.Value
        End If
        If b <= 4 Then
            mFec05.Text = mFec04.Text
            cb05.Text = cb04.Text
            tbNB05.Text = tbNB04.Text
            tbCk05.Text = tbCk04.Text
            un05.Value = un04.Value
        End If
        If b <= 3 Then
            mFec04.Text = mFec03.Text
            cb04.Text = cb03.Text
            tbNB04.Text = tbNB03.Text
            tbCk04.Text = tbCk03.Text
            un04.Value = un03.Value
        End If
        If b <= 2 Then
            mFec03.Text = mFec02.Text
            cb03.Text = cb02.Text
            tbNB03.Text = tbNB02.Text
            tbCk03.Text = tbCk02.Text
            un03.Value = un02.Value
        End If
        ' Only the block equal to b runs, blanking the row that was just copied down, row 5 in the
        ' example above.
        If b = 2 Then
            mFec02.Text = ""
            cb02.Text = ""
            tbNB02.Text = ""
            tbCk02.Text = ""
            un02.Value = 0
        End If
        If b = 3 Then
            mFec03.Text = ""
            cb03.Text = ""
            tbNB03.Text = ""
            tbCk03.Text = ""
            un03.Value = 0
        End If
        If b = 4 Then
            mFec04.Text = ""
            cb04.Text = ""
            tbNB04.Text = ""
            tbCk04.Text = ""
            un04.Value = 0
        End If
        If b = 5 Then
            mFec05.Text = ""
            cb05.Text = ""
            tbNB05.Text = ""
            tbCk05.Text = ""
            un05.Value = 0
        End If
        If b = 6 Then
            mFec06.Text = ""
            cb06.Text = ""
            tbNB06.Text = ""
            tbCk06.Text = ""
            un06.Value = 0
        End If
        If b = 7 Then
            mFec07.Text = ""
            cb07.Text = ""
            tbNB07.Text = ""
            tbCk07.Text = ""
            un07.Value = 0
        End If
        If b = 8 Then
            mFec08.Text = ""
            cb08.Text = ""
            tbNB08.Text = ""
            tbCk08.Text = ""
            un08.Value = 0
        End If
        If b = 9 Then
            mFec09.Text = ""
            cb09.Text = ""
            tbNB09.Text = ""
            tbCk09.Text = ""
            un09.Value = 0
        End If
        If b = 10 Then
            mFec10.Text = ""
            cb10.Text = ""
            tbNB10.Text = ""
            tbCk10.Text = ""
            un10.Value = 0
        End If
        If b = 11 Then
            mFec11.Text = ""
            cb11.Text = ""
            tbNB11.Text = ""
            tbCk11.Text = ""
            un11.Value = 0
        End If
        If b = 12 Then
            mFec12.Text = ""
            cb12.Text = ""
            tbNB12.Text = ""
            tbCk12.Text = ""
            un12.Value = 0
        End If
        If b = 13 Then
            mFec13.Text = ""
            cb13.Text = ""
            tbNB13.Text = ""
            tbCk13.Text = ""
            un13.Value = 0
        End If
        If b = 14 Then
            mFec14.Text = ""
            cb14.Text = ""
            tbNB14.Text = ""
            tbCk14.Text = ""
            un14.Value = 0
        End If
        If b = 15 Then
            mFec15.Text = ""
            cb15.Text = ""
            tbNB15.Text = ""
            tbCk15.Text = ""
            un15.Value = 0
        End If
        ' SumAmount is called only after every copy and the blank, so it reads the rows in their
        ' final positions.
        SumAmount()
        Flg = True
        mFec01.Focus()
    End Sub
    ''' <summary>
    ''' Printing is skipped unless a tax form is selected, so PrintPagosCMD never reuses Frm and rv
    ''' from an earlier run.
    ''' </summary>
    Private Sub ub5_Click(sender As System.Object, e As System.EventArgs) Handles ub5.Click
        If rbT1.Checked = True Or rbT2.Checked = True Or rbT3.Checked = True Or rbT4.Checked = True Or rbT5.Checked = True Then
            PrintPagosCMD()
        End If
    End Sub
    ''' <summary>
    ''' Maps the selected tax form to a code Frm from 1 to 5 and to the label rv used on the report.
    ''' It then counts the PagosPlanillas rows for that code and AnoInUse. Only a non-zero count
    ''' reaches PrintPagos, which runs the same query again; with no rows, the NoHayPagos message
    ''' shows and focus returns to the first date box.
    ''' </summary>
    Public Sub PrintPagosCMD()
        If rbT1.Checked = True Then
            Frm = 1 : rv = "941 ó 944"
        End If
        If rbT2.Checked = True Then
            Frm = 2 : rv = "499-R1-B"
        End If
        If rbT3.Checked = True Then
            Frm = 3 : rv = "940"
        End If
        If rbT4.Checked = True Then
            Frm = 4 : rv = "Desempleo"
        End If
        If rbT5.Checked = True Then
            Frm = 5 : rv = "943"
        End If
        sql = "SELECT * FROM PagosPlanillas WHERE Forma=@Forma AND Ano=@Ano ORDER BY FechaPago"
        Dim AcDs As New DataSet("PagosPlanillas")
        Dim cnAcc As New MySqlConnection(ConnString)
        Dim cmmAcc As MySqlCommand = cnAcc.CreateCommand()
        cmmAcc.CommandText = sql
        ' The form code is passed as a string built by CStr, and both values are bound as
        ' parameters rather than joined into the SQL text.
        cmmAcc.Parameters.AddWithValue("@Forma", CStr(Frm))
        cmmAcc.Parameters.AddWithValue("@Ano", AnoInUse)
        cnAcc.Open()
        Try
            Using sdaAcc As New MySqlDataAdapter
                sdaAcc.SelectCommand = cmmAcc
                sdaAcc.Fill(AcDs)
                ' b now holds the row count, replacing any row number InsertLine left in it.
                b = AcDs.Tables(0).Rows.Count
            End Using
        Finally
            cnAcc.Close()
        End Try
        If b > 0 Then
            PrintPagos()
        Else
            'No hay algo
            MsgId = "NoHayPagos" : ErrMsgDialog.ShowDialog() : mFec01.Focus() : Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Re-reads the payments for Frm and AnoInUse and prints a header, column headings, one line
    ''' per payment and a ruled total. The print calls take no arguments: each uses the position in
    ''' cux and cuy and the text in b, so all three are set before every call.
    ''' </summary>
    Public Sub PrintPagos()
        ' answer is zeroed so that the 255 check below reflects only the UnzipFile call in this
        ' run. ReDim vlr(4) gives five slots, 0 to 4, one per column.
        answer = 0 : Flag = 0
        ReDim vlr(4)
        sql = "SELECT * FROM PagosPlanillas WHERE Forma=@Forma AND Ano=@Ano ORDER BY FechaPago"
        Dim AcDs As New DataSet("PagosPlanillas")
        Dim cnAcc As New MySqlConnection(ConnString)
        Dim cmmAcc As MySqlCommand = cnAcc.CreateCommand()
        cmmAcc.CommandText = sql
        cmmAcc.Parameters.AddWithValue("@Forma", CStr(Frm))
        cmmAcc.Parameters.AddWithValue("@Ano", AnoInUse)
        cnAcc.Open()
        Try
            Using sdaAcc As New MySqlDataAdapter
                sdaAcc.SelectCommand = cmmAcc
                sdaAcc.Fill(AcDs)
                b = AcDs.Tables(0).Rows.Count
            End Using
        Finally
            cnAcc.Close()
        End Try
        With Imprimir
            FileToOpen = "NoBorrar-WLine3.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            ' A 255 in answer stops the report with the FaltaArchivoPDF message before the print
            ' control is initialised.
            If answer = 255 Then
                'No archivo 
                MsgId = "FaltaArchivoPDF" : ErrMsgDialog.ShowDialog() : Exit Sub
            End If
            '...Set Print Control...
            PTy = 0
            .InitializePDFControl()
            Flag = -1
            ' The three centered header lines keep cux at 240 while cuy steps by 10, from 15 to
            ' 35.
            cux = 240 : cuy = 15 : b = SysDatos.sNombrePat
            .PrintAlignCenter()
            cuy = 25 : b = SSFormatP(SysDatos.sNumPatSS)
            .PrintAlignCenter()
            cuy = 35 : b = Format(Today, "MM/dd/yyyy")
            .PrintAlignCenter()
            ' The form label reuses cuy 35, so it shares the date's line but starts at x 30.
            cuy = 35 : b = "Forma: " & rv : cux = 30
            .PrintText()
            cuy = 55 : b = "Pagos Efectuados el Año: " & AnoInUse : cux = 30
            .PrintText()
            cuy = 75
            cux = 95 : b = "Fecha Pago"
            .PrintText()
            cux = 160 : b = "Mes que Cubre"
            .PrintText()
            cux = 245 : b = "Banco o Medio usado"
            .PrintText()
            cux = 355 : b = "Número Ck o Pago"
            .PrintText()
            cux = 450 : b = "Cantidad Pagada"
            .PrintText()
            ' cuy starts at 85 and grows by cy1, which is 14, before each payment, so the first
            ' payment lands at 99 and the second at 113. valcal restarts at zero for the total.
            cuy = 85 : cy1 = 14 : valcal = 0
            With Imprimir
                For Each rw As DataRow In AcDs.Tables(0).Rows
                    ' Each row's values are staged in vlr, with the date passed through
                    ' FormatFecha. Only the amount is right-aligned at 420 and formatted to two
                    ' decimals.
                    cuy = cuy + cy1 : b = rw("FechaPago")
                    vlr(0) = FormatFecha(b)
                    vlr(1) = rw("MesCubre")
                    vlr(2) = rw("Banco")
                    vlr(3) = rw("CkNumero")
                    vlr(4) = rw("Cantidad")
                    b = vlr(0) : cux = 95
                    .PrintText()
                    b = vlr(1) : cux = 165
                    .PrintText()
                    b = vlr(2) : cux = 250
                    .PrintText()
                    b = vlr(3) : cux = 365
                    .PrintText()
                    b = FormatNumber(vlr(4), 2) : cux = 420
                    .PrintAlignRight()
                    ' The total adds Val of the raw Cantidad value rather than the formatted text,
                    ' because Val stops at a thousands comma. For example, Val("1,234.50") gives
                    ' 1. Amounts of 100 and 250.5 give a valcal of 350.5, printed as 350.50.
                    valcal = valcal + Val(vlr(4))
                Next
            End With
            ' The rule, the total and the double rule sit 4, 18 and 28 points below the last
            ' payment. With two payments the last one is at 113, so they print at 117, 131 and
            ' 141.
            cuy = cuy + cy1 - 10 : b = "_____________" : cux = 445
            .PrintText()
            cuy = cuy + cy1 : b = FormatNumber(valcal, 2) : cux = 420
            .PrintAlignRight()
            cuy = cuy + cy1 - 4 : b = "=============" : cux = 444
            .PrintText()
            .PrintNow()
        End With
    End Sub
End Class
