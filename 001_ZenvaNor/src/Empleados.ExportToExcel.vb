Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole export on the UI thread in a fixed order: it builds the target path, aborts
    ''' if the file is locked or the user declines to replace it, then builds the header row. After
    ''' that it reads every Activo=0 employee and then every Activo=1 employee. Each record is
    ''' copied into the shared e* fields and written out by SetOneLineInExcel. Finally the workbook
    ''' is saved, Excel is closed and the file is opened.
    ''' </summary>
    Private Sub ProcesarExportAExcel()
        Dim Udir2 As String
        Udir2 = Udir & "\ExcelEmpleados\"
        If Not IO.Directory.Exists(Udir2) Then
            IO.Directory.CreateDirectory(Udir2)
        End If
        ' The export folder is nested under Udir\ExcelEmpleados\ by sNombrePat and AnoInUse. Fder
        ' keeps this folder, without the file name, for the closing message.
        Udir2 = Udir2 & SysDatos.sNombrePat & "\" & AnoInUse & "\ExpEmp\"
        Fder = Udir2
        If Not IO.Directory.Exists(Udir2) Then
            IO.Directory.CreateDirectory(Udir2)
        End If
        ' The final path has the form <folder>EmpleadosExp <FechaEnUso>.<ExcelExt>, so a second
        ' export that uses the same FechaEnUso targets the same file.
        Udir2 = Udir2 & "EmpleadosExp " & FechaEnUso & "." & ExcelExt
        'Verificar si el Archivo de Excel esta abierto
        If IO.File.Exists(Udir2) Then
            ' Opening the file with LockReadWrite fails while another process, such as Excel,
            ' holds it. That failure shows W2FileAbiertoEnExcel and leaves before anything is
            ' created or deleted.
            Dim st As Short
            Try
                st = FreeFile()
                FileOpen(st, Udir2, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(st)
            Catch : MsgId = "W2FileAbiertoEnExcel" : ErrMsgDialog.ShowDialog() : Exit Sub
            End Try
        End If
        ' ErrMsgDialog puts the user's choice in answer. 0 cancels and 1 deletes the old file
        ' before SaveAs. Any other value goes on with the old file still in place.
        If IO.File.Exists(Udir2) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then Exit Sub
            If answer = 1 Then
                IO.File.Delete(Udir2)
            End If
        End If
        FileToSave = Udir2
        ' This starts a separate late-bound Excel instance. oSheet is the first sheet of the new
        ' blank workbook.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)

        ' Widths are set per column by letter. A two-cell range such as E1:F1 or V1:Z1 sets every
        ' column it spans.
        oSheet.range("A1").Cells.ColumnWidth = 32
        oSheet.range("B1").Cells.ColumnWidth = 5
        oSheet.range("C1").Cells.ColumnWidth = 16
        oSheet.range("D1").Cells.ColumnWidth = 6
        oSheet.range("E1", "F1").Cells.ColumnWidth = 16
        oSheet.range("G1", "H1").Cells.ColumnWidth = 30
        oSheet.range("I1").Cells.ColumnWidth = 10
        oSheet.range("J1").Cells.ColumnWidth = 5
        oSheet.range("K1").Cells.ColumnWidth = 10
        oSheet.range("L1").Cells.ColumnWidth = 10
        oSheet.range("P1", "S1").Cells.ColumnWidth = 10
        oSheet.range("T1").Cells.ColumnWidth = 40
        oSheet.range("V1", "Z1").Cells.ColumnWidth = 20
        oSheet.range("AA1").Cells.ColumnWidth = 20
        oSheet.range("AD1").Cells.ColumnWidth = 20
        ' Alignment is set on whole columns, so the header cell and every data row below it are
        ' centred.
        oSheet.range("B:B").HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.range("D:D").HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.range("M:O").HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        oSheet.Name = "Empleados"

        ' Headers go in row 1. Data rows start below them, because i3 is set to 2 before any
        ' record is written.
        oSheet.range("A1").Value = "Código Empleado"
        oSheet.range("B1").Value = "Inac"
        oSheet.range("C1").Value = "Nombre"
        oSheet.range("D1").Value = "Inicial"
        oSheet.range("E1").Value = "Apellido Pat"
        oSheet.range("F1").Value = "Apellido Mat"
        oSheet.range("G1").Value = "Direccion 1"
        oSheet.range("H1").Value = "Direccion 2"
        oSheet.range("I1").Value = "Ciudad"
        oSheet.range("J1").Value = "Pais"
        oSheet.range("K1").Value = "Zip Code"
        oSheet.range("L1").Value = "Seg Social"
        oSheet.range("M1").Value = "Estatus Civil"
        oSheet.range("N1").Value = "Dependientes"
        oSheet.range("O1").Value = "Excención"
        oSheet.range("P1").Value = "Tiempo Servicio"
        oSheet.range("Q1").Value = "Tel Voz"
        oSheet.range("R1").Value = "Tel Ext"
        oSheet.range("S1").Value = "Tel Emerg"
        oSheet.range("T1").Value = "Email"
        oSheet.range("U1").Value = "Clasificacion Fondo"
        oSheet.range("V1").Value = "Fecha Ingreso"
        oSheet.range("W1").Value = "Fecha Nacimiento"
        oSheet.range("Y1").Value = "Fecha Vence Vac"
        oSheet.range("X1").Value = "Fecha Cese"
        oSheet.range("Z1").Value = "Fecha Vence Enf"
        oSheet.range("AA1").Value = "Departamento"
        oSheet.range("AB1").Value = "Proyecto"
        oSheet.range("AC1").Value = "Cateogoria"
        oSheet.range("AD1").Value = "Puesto / Posición"
        oSheet.range("AE1").Value = "Licencia"
        oSheet.range("AF1").Value = "Tipo Hora 1"
        oSheet.range("AG1").Value = "Tipo Hora 2"
        oSheet.range("AH1").Value = "Tipo Hora 3"
        oSheet.range("AI1").Value = "Sueldo Sem"
        oSheet.range("AJ1").Value = "Sueldo B-Sem"
        oSheet.range("AK1").Value = "Sueldo Quin"
        oSheet.range("AL1").Value = "Sueldo Men"

        'Inicializar Progress Bar
        i2 = TotEmpActive + TotEmpInactive
        ' The bar's maximum is the sum of the two counts, which must already be set. For example,
        ' 40 inactive plus 60 active gives a maximum of 100. One step is taken right away so the
        ' bar is not empty when it appears.
        ProgressBar2.Step = 1
        ProgressBar2.Maximum = i2
        Label118.Visible = True : ProgressBar2.Visible = True
        ProgressBar2.PerformStep()
        i3 = 2

        ' A single connection and command serve both passes. The reader and connection are closed
        ' after the first pass and reopened for the second.
        Dim cn As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmd As MySqlConnector.MySqlCommand = cn.CreateCommand
        cmd.CommandText = "SELECT * FROM Empleados WHERE Activo=0 ORDER BY EmpSort"
        Try
        cn.Open()
        rd = cmd.ExecuteReader()

        Do While rd.Read
            ' Each column is trimmed into a shared e* field that SetOneLineInExcel reads. These
            ' fields are overwritten with every record, so only the current row's values are held.
            eCodigo = Trim(rd("Codigo"))
            eNombre = Trim(rd("Nombre"))
            eInicial = Trim(rd("Inicial"))
            eApelPat = Trim(rd("ApellidoPat"))
            eApelMat = Trim(rd("ApellidoMat"))
            eDir1 = Trim(rd("Dire1"))
            eDir2 = Trim(rd("Dire2"))
            eCiudad = Trim(rd("Ciudad"))
            ePais = Trim(rd("Pais"))
            eZipCode = Trim(rd("ZipCode"))
            eSegSoc = Trim(rd("SegSoc"))
            eEstCiv = Trim(rd("EstCivil"))
            ' CByte accepts only whole numbers from 0 to 255. Non-numeric text or a larger count
            ' raises an error here.
            eDepen = CByte(Trim(rd("Dependientes")))
            eExenc = Trim(rd("Exencion"))
            eTieSer = Trim(rd("TiempoSer"))
            eTelVoz = Trim(rd("TelVoz"))
            eTelExt = Trim(rd("TelExt"))
            eTelEme = Trim(rd("TelEmer"))
            eEmail = Trim(rd("Email"))
            eClaFondo = Trim(rd("ClaFondo"))
            eFechaIng = Trim(rd("FechaIng"))
            eFechaNac = Trim(rd("FechaNac"))
            eFechaCese = Trim(rd("FechaCese"))
            eFechaVac = Trim(rd("VacCalFecha"))
            eFechaEnf = Trim(rd("EnfCalFecha"))
            eDepartam = Trim(rd("Departamento"))
            eProyecto = Trim(rd("Proyecto"))
            eCategori = Trim(rd("Categoria"))
            ePuesto = Trim(rd("Puesto"))
            eLicencia = Trim(rd("Licencia"))
            eTipoHor1 = Trim(rd("TipoHora1"))
            eTipoHor2 = Trim(rd("TipoHora2"))
            eTipoHor3 = Trim(rd("TipoHora3"))
            eSueldSem = Trim(rd("SueldoSem"))
            eSuelBSem = Trim(rd("SueldoBSem"))
            eSueldQui = Trim(rd("SueldoQuin"))
            eSueldMen = Trim(rd("SueldoMen"))
            ' ib tells SetOneLineInExcel which pass the row came from: 0 for the Activo=0 query.
            ib = 0
            SetOneLineInExcel()
        Loop
        rd.Close()
        cn.Close()

        ' Only the command text changes. The reused connection must be open again before
        ' ExecuteReader.
        cmd.CommandText = "SELECT * FROM Empleados WHERE Activo=1 ORDER BY EmpSort"
        cn.Open()
        rd = cmd.ExecuteReader()
        ' This Try covers both passes, the save and the shutdown of Excel. Any error there
        ' hides the progress controls, shows the message, sets answer to 5 and leaves the method.
            Do While rd.Read
                eCodigo = Trim(rd("Codigo"))
                eNombre = Trim(rd("Nombre"))
                eInicial = Trim(rd("Inicial"))
                eApelPat = Trim(rd("ApellidoPat"))
                eApelMat = Trim(rd("ApellidoMat"))
                eDir1 = Trim(rd("Dire1"))
                eDir2 = Trim(rd("Dire2"))
                eCiudad = Trim(rd("Ciudad"))
                ePais = Trim(rd("Pais"))
                eZipCode = Trim(rd("ZipCode"))
                eSegSoc = Trim(rd("SegSoc"))
                eEstCiv = Trim(rd("EstCivil"))
                eDepen = CByte(Trim(rd("Dependientes")))
                eExenc = Trim(rd("Exencion"))
                eTieSer = Trim(rd("TiempoSer"))
                eTelVoz = Trim(rd("TelVoz"))
                eTelExt = Trim(rd("TelExt"))
                eTelEme = Trim(rd("TelEmer"))
                eEmail = Trim(rd("Email"))
                eClaFondo = Trim(rd("ClaFondo"))
                eFechaIng = Trim(rd("FechaIng"))
                eFechaNac = Trim(rd("FechaNac"))
                eFechaCese = Trim(rd("FechaCese"))
                eFechaVac = Trim(rd("VacCalFecha"))
                eFechaEnf = Trim(rd("EnfCalFecha"))
                eDepartam = Trim(rd("Departamento"))
                eProyecto = Trim(rd("Proyecto"))
                eCategori = Trim(rd("Categoria"))
                ePuesto = Trim(rd("Puesto"))
                eLicencia = Trim(rd("Licencia"))
                eTipoHor1 = Trim(rd("TipoHora1"))
                eTipoHor2 = Trim(rd("TipoHora2"))
                eTipoHor3 = Trim(rd("TipoHora3"))
                eSueldSem = Trim(rd("SueldoSem"))
                eSuelBSem = Trim(rd("SueldoBSem"))
                eSueldQui = Trim(rd("SueldoQuin"))
                eSueldMen = Trim(rd("SueldoMen"))
                ' For rows from the Activo=1 query, ib is 1.
                ib = 1
                SetOneLineInExcel()
            Loop
            rd.Close()
            cn.Close()

            ProgressBar2.Value = ProgressBar2.Maximum

            ' SaveAs writes to the path checked above. If the user chose answer 1, the old file
            ' was already deleted, so the name is free.
            oBook.SaveAs(FileToSave)

            'Close book and quit excel app
            oBook.Close()
            ' The workbook and application references are cleared after closing so the Excel
            ' instance is let go once Quit returns.
            oBook = Nothing
            oExcel.Quit()
            oExcel = Nothing
            ProgressBar2.Visible = False : Label118.Visible = False
            ' Process.Start opens the saved file with the application registered for its
            ' extension.
            System.Diagnostics.Process.Start(FileToSave)
        Catch ex As Exception
            If rd IsNot Nothing Then rd.Close()
            cn.Close()
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar2.Visible = False : Label118.Visible = False
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 5
            Exit Sub
        End Try
        ' b passes the export folder to the FinExpExcel message. This is reached only when the Try
        ' block finished without error.
        b = Fder : MsgId = "FinExpExcel" : ErrMsgDialog.ShowDialog()
        ' Refresh repaints the form once the progress bar and its label are hidden.
        ProgressBar2.Visible = False : Label118.Visible = False : Me.Refresh() : Exit Sub

    End Sub

End Class
