Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid

Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prints the all-employee Christmas bonus listing from the grid: one line per employee with
    ''' ten columns, then a boxed total line taken from the grid row labelled "Total del Bono". It
    ''' unpacks the template PDF, initialises the PDF control and prints the heading, then lays out
    ''' rows from cuy 80 downward in steps of cy1.
    ''' </summary>
    Private Sub PrintAlReaderBono()
        ' All three print routines use the same template name; FileToSave becomes its path under
        ' AimPr and is the source for every extra page.
        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        FileToSave = AppDir + "AimPr\" + FileToOpen
        ' A value of 255 in answer after the unzip stops printing with the FaltaArchivoPDF
        ' message, before anything is drawn.
        If answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Imprimir.InitializePDFControl()
        PrintHeadingBono()
        cy1 = 10
        cuy = 80
        ' i3 counts the rows on the current page. i2 holds the grid index of the row being printed
        ' and is still read after the loop.
        i3 = 0
        With UltraGrid1
            For Each rowloop As UltraGridRow In .Rows
                i2 = rowloop.Index

                ' The total row ends the detail loop, so it is never printed as an ordinary line;
                ' i2 is left pointing at it for the total block below.
                If .Rows(i2).Cells(0).Value = "Total del Bono" Then
                    'Total del Bono
                    Exit For
                End If
                ' A page holds 49 detail rows. When i3 reaches 49, the next row first adds a new
                ' page copied from page 1 of the template, prints its heading and resets the
                ' counter.
                If i3 > 48 Then
                    'Se terminó la hoja, así que tenemos que agregar una nueva.
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    ' Moving CurrentPageNo to the appended page makes the following draw calls
                    ' land on it rather than on the page just filled.
                    Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                    PrintHeadingBono()
                    cuy = cuy + 6
                    i3 = 0
                End If
                ' The row position advances before drawing, so with cuy at 80 and cy1 at 10 the
                ' first row sits at 90, the second at 100 and the 49th at 570.
                cuy = cuy + cy1
                i3 = i3 + 1
                ' Each column is drawn by loading Variables.b and Variables.cux and then calling
                ' the printer, which reads those shared values. Both must be set before each call,
                ' or the printer uses whatever the previous column left there.
                Variables.b = .Rows(i2).Cells(0).Value
                Variables.cux = 14
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(1).Value
                Variables.cux = 160
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(2).Text
                Variables.cux = 290
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(3).Text
                ' Column 3 is cut to 18 characters; a 25-character value, for example, keeps only
                ' its first 18 before the next column at x 430.
                If Variables.b.Length > 18 Then
                    Variables.b = Variables.b.Substring(0, 18)
                End If
                Variables.cux = 340
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(4).Text
                Variables.cux = 430
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(5).Text
                Variables.cux = 530
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(6).Text
                Variables.cux = 600
                Imprimir.PrintReduceText(7)

                'Pintar el Bono Pagado
                Variables.b = .Rows(i2).Cells(7).Text
                Variables.cux = 624
                Imprimir.PrintAlignRightReduceNum(7)

                'Pintar el Bono No Pagado
                Variables.b = .Rows(i2).Cells(8).Text
                Variables.cux = 660
                Imprimir.PrintAlignRightReduceNum(7)

                'Pintar el Resumen del Año
                Variables.b = .Rows(i2).Cells(9).Text
                Variables.cux = 700
                Imprimir.PrintAlignRightReduceNum(7)
            Next rowloop
            'Pintado de la linea de total
            Variables.b = New String("_", 154)
            Variables.cux = 10
            Imprimir.PrintText2()
            cuy = cuy + cy1 + 2
            ' i2 still holds the index of the "Total del Bono" row from the Exit For, so that
            ' row's label and three amounts are printed here.
            Variables.b = .Rows(i2).Cells(0).Value
            Variables.cux = 14
            Imprimir.PrintReduceText(7)

            'Pintar el Bono Pagado
            Variables.b = .Rows(i2).Cells(7).Text
            Variables.cux = 624
            Imprimir.PrintAlignRightReduceNum(7)

            'Pintar el Bono No Pagado
            Variables.b = .Rows(i2).Cells(8).Text
            Variables.cux = 660
            Imprimir.PrintAlignRightReduceNum(7)

            'Pintar el Resumen del Año
            Variables.b = .Rows(i2).Cells(9).Text
            Variables.cux = 700
            Imprimir.PrintAlignRightReduceNum(7)


            ' Two more rules, drawn 1 and then 2 units further down, close the total block and
            ' leave a double line under the totals.
            Variables.b = New String("_", 154)
            cuy = cuy + 1
            Variables.cux = 10
            Imprimir.PrintText2()
            '============fin linea total====================================
            cuy = cuy + 2
            Variables.cux = 10
            Imprimir.PrintText2()
        End With

        ' The progress bar is set to full just before PrintNow hands over the finished document.
        Imprimir.ProgressBar1.Value = 100
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' Prints the Christmas bonus history of the one employee in Variables.CodigoEnUso. The heading
    ''' (company name, today's date, title, employee code, and column titles between two rules) is
    ''' drawn inline and redrawn in full on each new page. Each grid row gives six columns, the last
    ''' an amount.
    ''' </summary>
    Private Sub PrintAlReaderBonoUnoSolo()
        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        FileToSave = AppDir + "AimPr\" + FileToOpen
        If answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Imprimir.InitializePDFControl()
        ' Heading lines are centred on x 350 at heights 28, 40, 50 and 61; the column titles sit
        ' at 74, between rules at 64 and 76.
        Variables.cux = 350
        Variables.b = SysDatos.sNombrePat
        Variables.cuy = 28
        Imprimir.PrintAlignCenter2()
        Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
        Variables.cuy = 40
        Imprimir.PrintAlignCenter2()
        Variables.b = "Listado de Bono de Navidad por Empleado"
        Variables.cuy = 50
        Imprimir.PrintAlignCenter2()
        Variables.b = Variables.CodigoEnUso
        Variables.cuy = 61
        Imprimir.PrintAlignCenter2()
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 64
        Imprimir.PrintText2()
        Variables.cuy = 74
        Variables.b = "Fecha Pago"
        Variables.cux = 14
        Imprimir.PrintReduceText(7)
        Variables.b = "Departamento"
        Variables.cux = 100
        Imprimir.PrintReduceText(7)
        Variables.b = "Proyecto"
        Variables.cux = 220
        Imprimir.PrintReduceText(7)
        Variables.b = "Número Cheque"
        Variables.cux = 330
        Imprimir.PrintReduceText(7)
        Variables.b = "Comentario"
        Variables.cux = 420
        Imprimir.PrintReduceText(7)
        Variables.b = "Pago Bono"
        Variables.cux = 640
        Imprimir.PrintReduceText(7)
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 76


        Imprimir.PrintText2()

        cy1 = 10
        ' Rows start from 82 and move down 10 before each draw, so they fall at 92, 102 and so on;
        ' 49 rows fit before a new page.
        cuy = 82
        i3 = 0
        With UltraGrid1
            For Each rowloop As UltraGridRow In .Rows
                i2 = rowloop.Index
                If i3 > 48 Then
                    'Se terminó la hoja, así que tenemos que agregar una nueva.
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                    Variables.cux = 350
                    Variables.b = SysDatos.sNombrePat
                    Variables.cuy = 28
                    Imprimir.PrintAlignCenter2()
                    Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
                    Variables.cuy = 40
                    Imprimir.PrintAlignCenter2()
                    Variables.b = "Listado de Bono de Navidad por Empleado"
                    Variables.cuy = 50
                    Imprimir.PrintAlignCenter2()
                    Variables.b = Variables.CodigoEnUso
                    Variables.cuy = 61
                    Imprimir.PrintAlignCenter2()
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Variables.cuy = 64
                    Imprimir.PrintText2()
                    Variables.cuy = 74
                    Variables.b = "Fecha Pago"
                    Variables.cux = 14
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Departamento"
                    Variables.cux = 100
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Proyecto"
                    Variables.cux = 220
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Número Cheque"
                    Variables.cux = 330
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Comentario"
                    Variables.cux = 420
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Pago Bono"
                    Variables.cux = 640
                    Imprimir.PrintReduceText(7)
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Variables.cuy = 76
                    Imprimir.PrintText2()
                    ' After the repeated heading, the row position goes back to 82 and the page
                    ' counter to zero, so the new page starts like the first.
                    Variables.cuy = 82
                    i3 = 0
                End If
                cuy = cuy + cy1
                i3 = i3 + 1
                Variables.b = .Rows(i2).Cells(0).Text
                Variables.cux = 14
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(1).Text
                Variables.cux = 100
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(2).Text
                Variables.cux = 220
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(3).Text
                Variables.cux = 330
                Imprimir.PrintReduceText(7)
                Variables.b = .Rows(i2).Cells(4).Text
                Variables.cux = 420
                Imprimir.PrintReduceText(7)
                ' The RESUMEN row carries text rather than a paid amount in column 5. It is
                ' printed left-aligned at x 590 instead of right-aligned at 700 like the payment
                ' rows.
                If .Rows(i2).Cells(0).Text = "RESUMEN" Then
                    Variables.b = .Rows(i2).Cells(5).Text
                    Variables.cux = 590
                    Imprimir.PrintReduceText(7)
                Else
                    Variables.b = .Rows(i2).Cells(5).Text
                    Variables.cux = 700
                    Imprimir.PrintAlignRightReduceNum(7)
                End If
            Next rowloop
        End With

        Imprimir.ProgressBar1.Value = 100
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' Prints the vacation and sick-leave history of the employee in Variables.CodigoEnUso, with
    ''' the same page layout as the one-employee bonus listing. The columns are date and check
    ''' number, then vacation hours and pay, then sick hours and pay.
    ''' </summary>
    Private Sub PrintAlReaderVacacionesUnoSolo()
        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        FileToSave = AppDir + "AimPr\" + FileToOpen
        If answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Imprimir.InitializePDFControl()
        Variables.cux = 350
        Variables.b = SysDatos.sNombrePat
        Variables.cuy = 28
        Imprimir.PrintAlignCenter2()
        Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
        Variables.cuy = 40
        Imprimir.PrintAlignCenter2()
        Variables.b = "Listado de Vacaciones y Enfermedad por Empleado"
        Variables.cuy = 50
        Imprimir.PrintAlignCenter2()
        Variables.b = Variables.CodigoEnUso
        Variables.cuy = 61
        Imprimir.PrintAlignCenter2()
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 64
        Imprimir.PrintText2()
        Variables.cuy = 74
        Variables.b = "Fecha Pago"
        Variables.cux = 14
        Imprimir.PrintReduceText(7)
        Variables.b = "Número Cheque"
        Variables.cux = 120
        Imprimir.PrintReduceText(7)
        Variables.b = "Horas Vac"
        Variables.cux = 250
        Imprimir.PrintReduceText(7)
        Variables.b = "Pago Vac"
        Variables.cux = 380
        Imprimir.PrintReduceText(7)
        Variables.b = "Horas Enf"
        Variables.cux = 510
        Imprimir.PrintReduceText(7)
        Variables.b = "Pago Enf"
        Variables.cux = 640
        Imprimir.PrintReduceText(7)
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 76
        Imprimir.PrintText2()

        cy1 = 10
        cuy = 82
        i3 = 0
        With UltraGrid1
            For Each rowloop As UltraGridRow In .Rows
                i2 = rowloop.Index
                If i3 > 48 Then
                    'Se terminó la hoja, así que tenemos que agregar una nueva.
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                    Variables.cux = 350
                    Variables.b = SysDatos.sNombrePat
                    Variables.cuy = 28
                    Imprimir.PrintAlignCenter2()
                    Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
                    Variables.cuy = 40
                    Imprimir.PrintAlignCenter2()
                    Variables.b = "Listado de Vacaciones y Enfermedad por Empleado"
                    Variables.cuy = 50
                    Imprimir.PrintAlignCenter2()
                    Variables.b = Variables.CodigoEnUso
                    Variables.cuy = 61
                    Imprimir.PrintAlignCenter2()
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Variables.cuy = 64
                    Imprimir.PrintText2()
                    Variables.cuy = 74
                    Variables.b = "Fecha Pago"
                    Variables.cux = 14
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Número Cheque"
                    Variables.cux = 120
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Horas Vac"
                    Variables.cux = 250
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Pago Vac"
                    Variables.cux = 380
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Horas Enf"
                    Variables.cux = 510
                    Imprimir.PrintReduceText(7)
                    Variables.b = "Pago Enf"
                    Variables.cux = 640
                    Imprimir.PrintReduceText(7)
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Variables.cuy = 76
                    Imprimir.PrintText2()
                    Variables.cuy = 82
                    i3 = 0
                End If
                cuy = cuy + cy1
                i3 = i3 + 1
                Variables.b = .Rows(i2).Cells(0).Text
                Variables.cux = 14
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(i2).Cells(1).Text
                Variables.cux = 120
                Imprimir.PrintReduceText(7)

                ' The four numeric columns are right-aligned at x 320, 455, 580 and 700, each to
                ' the right of where its title starts at 250, 380, 510 and 640.
                Variables.b = .Rows(i2).Cells(2).Text
                Variables.cux = 320
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(i2).Cells(3).Text
                Variables.cux = 455
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(i2).Cells(4).Text
                Variables.cux = 580
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(i2).Cells(5).Text
                Variables.cux = 700
                Imprimir.PrintAlignRightReduceNum(7)
            Next rowloop
        End With

        Imprimir.ProgressBar1.Value = 100
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' Reads the nine name and job fields of the employee in CodigoEnUso into Variables.Nbre,
    ''' indexes 0 to 8 in the order of the SELECT list.
    ''' </summary>
    Private Sub CargarDatosEmpleadoVacEnf()
        ' The array is recreated on every call, so when no employee matches the code every element
        ' stays Nothing instead of keeping the previous employee's data.
        Variables.Nbre = New String(8) {}
        Using C3 As New MySqlConnection(ConnString)
            C3.Open()
            ' The code is passed as a parameter, not joined into the SQL text; only the first
            ' matching row is read.
            Using C4 As New MySqlCommand("SELECT Nombre,Inicial,ApellidoPat,ApellidoMat,Puesto,FechaIng,Departamento,Proyecto,Categoria FROM Empleados WHERE Codigo=@Codigo", C3)
                C4.Parameters.AddWithValue("@Codigo", CodigoEnUso)
                ' The Using blocks close the reader, the command and the connection in that order,
                ' even when a read throws.
                Using lector1 As MySqlDataReader = C4.ExecuteReader()
                    If lector1.Read() Then
                        Variables.Nbre(0) = CType(lector1("Nombre"), String)
                        Variables.Nbre(1) = CType(lector1("Inicial"), String)
                        Variables.Nbre(2) = CType(lector1("ApellidoPat"), String)
                        Variables.Nbre(3) = CType(lector1("ApellidoMat"), String)
                        Variables.Nbre(4) = CType(lector1("Puesto"), String)
                        Variables.Nbre(5) = CType(lector1("FechaIng"), String)
                        Variables.Nbre(6) = CType(lector1("Departamento"), String)
                        Variables.Nbre(7) = CType(lector1("Proyecto"), String)
                        Variables.Nbre(8) = CType(lector1("Categoria"), String)
                    End If
                End Using
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Brings the main screen forward, then disposes this form.
    ''' </summary>
    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        MainScreen.Activate()
        Me.Dispose()
    End Sub

    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click
        Wk = False
    End Sub

    ''' <summary>
    ''' Lists everyone. It switches to all-employee mode and hides every button except ub2 while
    ''' working. It runs the vacation/sick search when FlagM is 1 and the bonus search when FlagM is
    ''' 2; any other FlagM runs nothing.
    ''' </summary>
    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click
        UnSolo = False
        Label2.Visible = False
        If Not Wk Then
            Wk = True
            ub1.Visible = False
            ub2.Visible = True
            ub3.Visible = False
            ub4.Visible = False
            ub5.Visible = False
            ub6.Visible = False
            ub7.Visible = False
            Label2.Visible = False
            If Variables.FlagM = 1 Then
                ProcesarBusquedaVacEnfTodos()
            End If
            If Variables.FlagM = 2 Then
                ProcesarBusquedaBonoTodos()
            End If
        End If
        ' Wk is cleared whether or not the search ran, so the next click can start a new one.
        Wk = False
    End Sub

    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click
        ResetScr()
    End Sub

    ''' <summary>
    ''' Picks one of four print routines from FlagM (1 for vacation and sick, 2 for bonus) and
    ''' UnSolo; other FlagM values print nothing.
    ''' </summary>
    Private Sub ub5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub5.Click
        If Variables.FlagM = 1 Then
            If UnSolo Then
                PrintAlReaderVacacionesUnoSolo()
            Else
                PrintAlReaderVacaciones()
            End If
        End If
        If Variables.FlagM = 2 Then
            If UnSolo Then
                PrintAlReaderBonoUnoSolo()
            Else
                PrintAlReaderBono()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to one-employee mode. It hides print and Excel export, empties the grid, shows the
    ''' code list, and clears and focuses the code box for input.
    ''' </summary>
    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        UnSolo = True
        Label2.Visible = False
        If Not Wk Then
            Wk = True
            ub5.Visible = False
            ub7.Visible = False
            ClearGridMain()
            lbCodigos.Visible = True
            ' The note explaining the bonus rows is only prepared here; Label2 stays hidden after
            ' this handler.
            Label2.Text = "Primeras filas son bono pagado, Resumen es lo que le toca este año"
            tbCodigo.Enabled = True
            tbCodigo.Text = ""
            tbCodigo.Focus()
        End If
        Wk = False
    End Sub

    Private Sub ub7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub7.Click
        ' An empty ExcelExt stops the export with the ExcelNoExiste message before any processing.
        If ExcelExt = "" Then
            Variables.MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If Variables.FlagM = 1 Then
            ProcesarMosVacacionesExcel()
        End If
        If Variables.FlagM = 2 Then
            ProcesarMosBonoExcel()
        End If

    End Sub

    ''' <summary>
    ''' Shows the ExpEmpExentos message, passing this form to ShowErrorDialog.
    ''' </summary>
    Private Sub ub8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub8.Click
        Variables.MsgId = "ExpEmpExentos"
        ShowErrorDialog(Me)
    End Sub

    ''' <summary>
    ''' The hand cursor shows only while the pointer is over ub2; the default cursor returns when it
    ''' leaves.
    ''' </summary>
    Private Sub ub2_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ub2.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub ub2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ub2.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub MouseEnterProc()
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub MouseLeaveProc()
        Me.Cursor = Cursors.Default
    End Sub


End Class
