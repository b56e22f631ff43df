Partial Module PrintForms

    ''' <summary>
    ''' Loads one employee's Dire1, Dire2, Ciudad, Pais, ZipCode, SegSoc, ComDFij1 to ComDFij3
    ''' and Email into valor9 through valor18. Variables.b is the employee code here, so it must
    ''' hold that code before the call. GetAndPrintTotales later reuses Variables.b as its print
    ''' line.
    ''' </summary>
    Public Sub GetContratadoDir()
        ' All ten are cleared up front, so an employee with no row (or a failed read) ends with
        ' them empty rather than with an earlier employee's data.
        valor9 = "" : valor10 = "" : valor11 = "" : valor12 = "" : valor13 = ""
        valor14 = "" : valor15 = "" : valor16 = "" : valor17 = "" : valor18 = ""
        Dim cn As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmd As MySqlConnector.MySqlCommand = cn.CreateCommand
        Dim dr As MySqlConnector.MySqlDataReader = Nothing
        cmd.CommandText = "SELECT * FROM Empleados WHERE codigo=@codigo"
        ' A Nothing code is sent as an empty string, so the query still runs and matches only
        ' a row whose codigo is empty.
        cmd.Parameters.AddWithValue("@codigo", If(Variables.b, ""))
        Try
            cn.Open()
            dr = cmd.ExecuteReader
            If dr.Read Then
                valor9 = dr("Dire1").ToString
                valor10 = dr("Dire2").ToString
                valor11 = dr("Ciudad").ToString
                valor12 = dr("Pais").ToString
                valor13 = dr("ZipCode").ToString
                ' ZipCode is first read as stored, then replaced by the ZipChange result.
                ' After a successful read, valor13 therefore holds only the converted form.
                valor13 = ZipChange(valor13)
                valor14 = SSFormatE(dr.Item("SegSoc").ToString)
                valor15 = dr("ComDFij1").ToString
                valor16 = dr("ComDFij2").ToString
                valor17 = dr("ComDFij3").ToString
                valor18 = dr("Email").ToString
            End If
        Catch
        End Try
        ' Reader and connection are closed in separate guarded steps, so a failure closing one
        ' still lets the other close. The checks skip anything that never opened, such as
        ' after a failed Open.
        Try
            If dr IsNot Nothing Then
                If Not dr.IsClosed Then
                    dr.Close()
                End If
            End If
        Catch
        End Try
        Try
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds and prints the year-to-date line for employee code v. It sums payroll rows from
    ''' the first of January of Variables.AnoInUse through valor8, then appends each positive
    ''' total to Variables.b, wrapping at 120 characters through CheckLineLong. It overwrites
    ''' Variables.b and b2, and advances Variables.cuy once per wrapped line.
    ''' </summary>
    Public Sub GetAndPrintTotales(ByVal v As String)
        ' One aggregate row carries every total, under the aliases read below. For example,
        ' TPagos adds all salary columns plus Vacaciones, Enfermedad, Maternidad and
        ' BonoNavidad.
        Dim sql As String = "SELECT SUM(TotalSalario + SueldosSem + SueldoBSem + SueldoQui + SueldoMen + Vacaciones + Enfermedad + Maternidad + BonoNavidad) As TPagos, " &
        "SUM(HrsSencillas0 + HrsSencillas1) AS THSenc, SUM(HrsTMedio0 + HrsTMedio1) As ThMed, " &
        "SUM(HrsDobles0 + HrsDobles1) AS THDob, SUM(PagoTrib1 + PagoTrib2 + PagoTrib3) AS TPagTr, " &
        "SUM(Propinas) AS TProp, SUM(AhorraDupDin) AS TADup, SUM(CubSaludPat) AS TCSal, " &
        "SUM(Donativos) AS TDon, SUM(DedSegSoc + DedMedicare) As TSS, SUM(DedIncTax) As TInTx, " &
        "SUM(DedIncapac) As TIncap, SUM(DedSegChof) As TSChof, " &
        "SUM(FondoRetiro) As TFonRet, SUM(DedAdic1 + DedAdic2 + DedAdic3 + Prestamo1 + Prestamo2) AS TDAd, " &
        "SUM(PagoNoTrib1 + PagoNoTrib2) as TPNT, SUM(DedFija1 + DedFija2 + DedFija3) AS TDFij, SUM(TotalNeto) As TNeto " &
        "FROM Nominas WHERE CodigoNM=@codigo AND FechaNm BETWEEN @desde AND @hasta"

        Dim cn2 As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmd As MySqlConnector.MySqlCommand = cn2.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@codigo", If(v, ""))
        ' The start bound is the year followed by 0101, compared with BETWEEN against FechaNm,
        ' with valor8 as the end bound.
        cmd.Parameters.AddWithValue("@desde", Variables.AnoInUse & "0101")
        cmd.Parameters.AddWithValue("@hasta", If(valor8, ""))
        Dim dr As System.Data.Common.DbDataReader = Nothing
        Try
            Dim fastRow As DataRow = Nothing
            ' When the cache holds a row for this employee code, that row replaces the
            ' database query. Its table is cloned for the schema, the row imported, and a
            ' reader created over it, so the same dr lookups below serve both sources and cn2
            ' is never opened.
            If NomProcess.CacheYTDCheques IsNot Nothing AndAlso NomProcess.CacheYTDCheques.TryGetValue(v, fastRow) Then
                Dim tmpTable As DataTable = fastRow.Table.Clone()
                tmpTable.ImportRow(fastRow)
                dr = tmpTable.CreateDataReader()
            Else
                cn2.Open()
                dr = cmd.ExecuteReader
            End If

            ' Only the first row is read. The SUM query yields a single aggregate row.
            dr.Read()

            ' The hour and payment totals open the line without any length check, so wrapping
            ' can start only from the tip total onward.
            Variables.b = "YTD: "
            If Val(dr("THSenc")) > 0 Then
                Variables.b = Variables.b & "Hrs Senc " & FormatNumber(dr("THSenc"), 2)
            End If
            If Val(dr("THDob")) > 0 Then
                Variables.b = Variables.b & " Hrs Dobles " & FormatNumber(dr("THDob"), 2)
            End If
            If Val(dr("THMed")) > 0 Then
                Variables.b = Variables.b & " Hrs Tmp½ " & FormatNumber(dr("THMed"), 2)
            End If
            If Val(dr("TPagos")) > 0 Then
                Variables.b = Variables.b & " Total Pagos $ " & FormatNumber(dr("TPagos"), 2)
            End If
            ' b2 keeps the line as it stood before the next item is added. This is the text
            ' CheckLineLong prints if that item overflows.
            b2 = Variables.b

100:            If Val(dr("TProp")) > 0 Then
                ' The same wrap pattern repeats for every remaining total: append the item,
                ' and if CheckLineLong printed the previous line and emptied Variables.b, jump
                ' back to the label so the item is appended again at the start of a fresh
                ' line. Example: a 115-character line plus the 16 characters of " Prop $
                ' 1,234.56" reaches 131. The 115-character b2 is printed, and the next line
                ' becomes " Prop $ 1,234.56", short enough to pass on the retry.
                Variables.b = Variables.b & " Prop $ " & FormatNumber(dr("TProp"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 100
                End If
            End If
            b2 = Variables.b

110:            If Val(dr("TPagTR")) > 0 Then
                Variables.b = Variables.b & " Pag Trb $ " & FormatNumber(dr("TPagTR"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 110
                End If
            End If
            b2 = Variables.b

112:            If Val(dr("TADup")) > 0 Then
                Variables.b = Variables.b & " Ahor Dup $ " & FormatNumber(dr("TADup"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 112
                End If
            End If
            b2 = Variables.b

114:            If Val(dr("TCSal")) > 0 Then
                Variables.b = Variables.b & " Cub Sal $ " & FormatNumber(dr("TCSal"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 114
                End If
            End If
            b2 = Variables.b

118:            If Val(dr("TDon")) > 0 Then
                Variables.b = Variables.b & " Donativ $ " & FormatNumber(dr("TDon"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 118
                End If
            End If
            b2 = Variables.b

120:            If Val(dr("TSS")) > 0 Then
                Variables.b = Variables.b & " Seg Soc $ " & FormatNumber(dr("TSS"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 120
                End If
            End If
            b2 = Variables.b

130:            If Val(dr("TInTx")) > 0 Then
                Variables.b = Variables.b & " ITx $ " & FormatNumber(dr("TInTx"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 130
                End If
            End If
            b2 = Variables.b

140:            If Val(dr("TIncap")) > 0 Then
                Variables.b = Variables.b & " Incap $ " & FormatNumber(dr("TIncap"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 140
                End If
            End If
            b2 = Variables.b

150:            If Val(dr("TSChof")) > 0 Then
                Variables.b = Variables.b & " Seg Chof $ " & FormatNumber(dr("TSChof"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 150
                End If
            End If
            b2 = Variables.b

160:            If Val(dr("TFonRet")) > 0 Then
                Variables.b = Variables.b & " Fond Ret $ " & FormatNumber(dr("TFonRet"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 160
                End If
            End If
            b2 = Variables.b

170:            If Val(dr("TDAd")) > 0 Then
                Variables.b = Variables.b & " Ded Adic $ " & FormatNumber(dr("TDAd"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 170
                End If
            End If
            b2 = Variables.b

180:            If Val(dr("TDFij")) > 0 Then
                Variables.b = Variables.b & " Ded Fija $ " & FormatNumber(dr("TDFij"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 180
                End If
            End If
            b2 = Variables.b

190:            If Val(dr("TPNT")) > 0 Then
                Variables.b = Variables.b & " Pag No Trib $ " & FormatNumber(dr("TPNT"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 190
                End If
            End If
            b2 = Variables.b

200:            If Val(dr("TNeto")) > 0 Then
                Variables.b = Variables.b & " Total Neto $ " & FormatNumber(dr("TNeto"), 2)
                CheckLineLong()
                If Variables.b = "" Then
                    GoTo 200
                End If
            End If

            ' Prints the last, unfinished line still held in Variables.b. Every earlier full
            ' line was already printed by CheckLineLong.
            Imprimir.PrintText()

            ' On the cached path cn2 was never opened, so its state check below skips the
            ' Close.
            If dr IsNot Nothing Then
                If Not dr.IsClosed Then dr.Close()
            End If
            If cn2.State <> ConnectionState.Closed Then
                cn2.Close()
            End If
        Catch ex As Exception
            Try
                If dr IsNot Nothing Then
                    If Not dr.IsClosed Then dr.Close()
                End If
            Catch
            End Try
            Try
                If cn2.State <> ConnectionState.Closed Then
                    cn2.Close()
                End If
            Catch
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Runs right after an item is appended. A line of 120 characters or fewer passes
    ''' untouched. A longer line causes b2, the line without the new item, to be printed
    ''' instead. Both buffers are then cleared so the caller can retry the item, and
    ''' Variables.cuy advances by 12 for the next printed line.
    ''' </summary>
    Public Sub CheckLineLong()
        If Len(Variables.b) < 121 Then
            Exit Sub
        Else
            If Len(Variables.b) > 120 Then
                Variables.b = b2
                Imprimir.PrintText()
                Variables.b = ""
                b2 = ""
                Variables.cuy = Variables.cuy + 12
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores valor7 as NumeroCheque on the Nominas row whose pID equals valx. Both values go
    ''' through string concatenation first, so Nothing becomes an empty string. The shared sql
    ''' variable is overwritten. A failed update, or a pID with no match, leaves the table
    ''' unchanged without any notice.
    ''' </summary>
    Public Sub saveNumCkAlEmpleado()
        sql = "UPDATE Nominas SET NumeroCheque=@numero WHERE pID=@pid"
        Dim cn As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmd As MySqlConnector.MySqlCommand = cn.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@numero", "" & valor7)
        cmd.Parameters.AddWithValue("@pid", "" & CStr(valx))
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
        Catch
        End Try
        Try
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Extracts the stored employee tax form PDF named in FileToOpen from the archive under
    ''' AppDir, then prints it through Imprimir. answer is checked after UnzipFile: when it
    ''' equals 255, the FaltaArchivoPDF message is shown and nothing is printed.
    ''' </summary>
    Public Sub PrintEMP8879()
        FileToOpen = "Forma 8879 Emp.pdf"
        UnzipFile(AppDir & "CalmeNex\Imp94x21.dll", FileToOpen)
        FileToSave = AppDir & "VelvaRa\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' The PDF control is initialized before PrintNow is called, in that order.
        With Imprimir
            .InitializePDFControl()
            .PrintNow()
        End With
    End Sub

End Module
