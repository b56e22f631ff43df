Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the screen from the saved Compdata options. The click handlers return while
    ''' FlagStart is True, so it is raised first and lowered at the end; the checks and selections
    ''' made here then run no queries.
    ''' </summary>
    Private Sub GetDefaultOptions()
        'obtiene las opciones default para mostrar por supervisor, depa, empleado
        '1=Todos los empleados; 2=por Departamento; 3=por Proyecto; 
        '4=por Cargo; 5=por RegEmp; 6=por ARa
        FlagStart = True
        ' The default is set before the If chain, so a MosPorARA outside 1 to 3 still leaves rbP1
        ' checked; rb1 is handled the same way for MosPorQue.
        rbP1.Checked = True
        If Compdata.MosPorARA = 1 Then rbP1.Checked = True
        If Compdata.MosPorARA = 2 Then rbP2.Checked = True
        If Compdata.MosPorARA = 3 Then rbP3.Checked = True
        rb1.Checked = True
        If Compdata.MosPorQue = 1 Then
            rb1.Checked = True
            ListBox2.Enabled = False
            ListBox2.Visible = False
        End If
        If Compdata.MosPorQue = 2 Then
            rb2.Checked = True
            SetListBox2SiAplica()
        End If
        If Compdata.MosPorQue = 3 Then
            rb3.Checked = True
            SetListBox2SiAplica()
        End If
        If Compdata.MosPorQue = 4 Then
            rb4.Checked = True
            SetListBox2SiAplica()
        End If
        If Compdata.MosPorQue = 5 Then
            rb5.Checked = True
            SetListBox2SiAplica()
        End If
        If Compdata.MosPorQue = 6 Then rb6.Checked = True

        ' MosTipoRep 0 to 4 maps straight to the combo index; any other value, including a saved
        ' -1, leaves the combo's current selection.
        If Compdata.MosTipoRep = 0 Then ComboBox1.SelectedIndex = 0
        If Compdata.MosTipoRep = 1 Then ComboBox1.SelectedIndex = 1
        If Compdata.MosTipoRep = 2 Then ComboBox1.SelectedIndex = 2
        If Compdata.MosTipoRep = 3 Then ComboBox1.SelectedIndex = 3
        If Compdata.MosTipoRep = 4 Then ComboBox1.SelectedIndex = 4
        If Compdata.MosTotales Then cb1.Checked = True
        If Compdata.MosNumCks Then cb2.Checked = True
        ' VB treats an empty string as equal to Nothing here, so both cases store an empty name.
        ' Otherwise the saved name is selected only if it is still among the items just loaded; if
        ' it is not found, DPCE keeps what it held before.
        If Compdata.MosUltDPC = Nothing Then
            Compdata.MosUltDPC = ""
            DPCE = ""
        Else
            'busca cual dep/proy/cat/entidad es el que está en uso
            For X As Integer = 0 To ListBox2.Items.Count - 1
                If ListBox2.Items(X) = Compdata.MosUltDPC Then
                    DPCE = Compdata.MosUltDPC
                    ListBox2.SetSelected(X, True)
                    Exit For
                End If
            Next
        End If
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Writes the current control state back into Compdata, the reverse of GetDefaultOptions, then
    ''' saves it. MosUltDPC is only updated when a grouping other than rb1 is active, so
    ''' all-employees mode keeps the last group name for the next restore.
    ''' </summary>
    Private Sub SetDefaultAfter()
        If rbP1.Checked Then Compdata.MosPorARA = 1
        If rbP2.Checked Then Compdata.MosPorARA = 2
        If rbP3.Checked Then Compdata.MosPorARA = 3
        If rb1.Checked Then Compdata.MosPorQue = 1
        If rb2.Checked Then Compdata.MosPorQue = 2
        If rb3.Checked Then Compdata.MosPorQue = 3
        If rb4.Checked Then Compdata.MosPorQue = 4
        If rb5.Checked Then Compdata.MosPorQue = 5
        If rb6.Checked Then Compdata.MosPorQue = 6
        ' SelectedIndex is -1 when the combo has no selection, and that value is stored as is.
        Compdata.MosTipoRep = ComboBox1.SelectedIndex
        Compdata.MosTotales = False
        If cb1.Checked Then Compdata.MosTotales = True
        Compdata.MosNumCks = False
        If cb2.Checked Then Compdata.MosNumCks = True
        If Not rb1.Checked Then
            Try
                If ListBox2.SelectedItem = "" Then
                    Compdata.MosUltDPC = "TODOS"
                Else
                    Compdata.MosUltDPC = ListBox2.SelectedItem
                End If
            Catch
            End Try
        End If
        CompdataXmlSaveNormal()
    End Sub
    ''' <summary>
    ''' Date list handler. It converts the displayed date with FechaInvertE into FechaEnUso, builds
    ''' the shared sql for the current mode (the Empleados join for rb6, SetSqlForReport otherwise),
    ''' then calls the report routine chosen by the combo.
    ''' </summary>
    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        'listbox de la izquierda fechas
        If FlagStart Then Return
        valor = ListBox1.SelectedItem
        ' A click that leaves no item or an empty item selected returns without touching the grid.
        If valor = "" Then Return
        Fech1 = valor
        ' Fech1 keeps the displayed text, while FechaEnUso is the value both query builders put
        ' into the WHERE clause.
        FechaEnUso = FechaInvertE(valor)
        Flaga = False
        Label7.Visible = True
        tbCodigo.Visible = True
        If rb6.Checked Then
            SqlReportByArchivoEmp()
        Else
            SetSqlForReport()
        End If
        ' ListBox2 is shown again only when a grouping mode has enabled it; rb1 and rb6 disable
        ' it.
        If ListBox2.Enabled Then ListBox2.Visible = True
        ' Indexes 0 to 4 each map to one report; any other index redraws nothing.
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
        Label6.Visible = True
        UltraGrid1.Focus()
    End Sub
    Private Sub ListBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.Click
        'listbox de la derecha Todos o dep/proy/cat/entidad
        If FlagStart Then Return
        DPCE = ListBox2.SelectedItem
        If DPCE = "" Then Return
        If rb6.Checked Then
            SqlReportByArchivoEmp()
        Else
            SetSqlForReport()
        End If
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Builds the shared sql in layers: the date, the EmpAgrNS filter from rbP2 or rbP3, a group
    ''' equality filter for rb2 to rb5, then ORDER BY. rb6 is not handled here; its callers use
    ''' SqlReportByArchivoEmp.
    ''' </summary>
    Private Sub SetSqlForReport()
        'escoge, por la clasificación seleccionada, listbox1
        'SELECT*FROM Nominas WHERE FechaNM="20060617"AND DepartamentoNM<>"GGG"ORDER BY DepartamentoNM,CodigoNM ASC
        'SELECT*FROM Nominas WHERE FechaNM="20060617"AND ProyectoNM<>"GGG"ORDER BY ProyectoNM,CodigoNM ASC
        'SELECT*FROM Nominas WHERE FechaNM="20060617"AND CategoriaNM<>"GGG"ORDER BY CategoriaNM,CodigoNM ASC
        'SELECT*FROM Nominas WHERE FechaNM="20060617"AND EntidadNM<>"GGG"ORDER BY EntidadNM,CodigoNM ASC
        sql = "SELECT * FROM Nominas WHERE FechaNM='" & FechaEnUso & "'"
        ' rbP1 adds no condition, so rows with either EmpAgrNS value are listed.
        If rbP1.Checked Then sql = sql
        If rbP2.Checked Then sql = sql & " AND EmpAgrNS=0"
        If rbP3.Checked Then sql = sql & " AND EmpAgrNS=1"
        If rb1.Checked Then 'todos los empleados sin agrupación
        Else
            Dim hayDPCE As Boolean = True
            If ListBox2.Enabled = True AndAlso DPCE <> "" Then
                'listbox2 visible y ya seleccionado dpe/proy/cat/entidad
            Else
                If ListBox2.Items.Count - 1 > -1 Then DPCE = ListBox2.Items(0) Else hayDPCE = False
            End If
            If hayDPCE Then
                If DPCE = "TODOS" Then
                    ListBox2.SetSelected(0, True)
                Else
                    ' Group names are escaped with MySqlHelper.EscapeString before quoting.
                    ' Example: FechaEnUso 20060617, rbP2, rb2, DPCE ADMIN and cb2 off give SELECT
                    ' * FROM Nominas WHERE FechaNM='20060617' AND EmpAgrNS=0 AND
                    ' DepartamentoNM='ADMIN' ORDER BY DepartamentoNM ASC.
                    If rb2.Checked Then sql = sql & " AND DepartamentoNM='" & MySqlHelper.EscapeString(DPCE) & "'"
                    If rb3.Checked Then sql = sql & " AND ProyectoNM='" & MySqlHelper.EscapeString(DPCE) & "'"
                    If rb4.Checked Then sql = sql & " AND CategoriaNM='" & MySqlHelper.EscapeString(DPCE) & "'"
                    If rb5.Checked Then sql = sql & " AND EntidadNM='" & MySqlHelper.EscapeString(DPCE) & "'"
                    ' Re-selects DPCE in ListBox2 so the highlighted item matches the filter just
                    ' applied.
                    VerifyWhichIsUse()
                End If
            End If
        End If
        ' With cb2, NumeroCheque is the main sort key and the group column only breaks ties.
        If cb2.Checked Then
            If rb1.Checked Then sql = sql & " ORDER BY NumeroCheque ASC"
            If rb2.Checked Then sql = sql & " ORDER BY NumeroCheque, DepartamentoNM ASC"
            If rb3.Checked Then sql = sql & " ORDER BY NumeroCheque, ProyectoNM ASC"
            If rb4.Checked Then sql = sql & " ORDER BY NumeroCheque, CategoriaNM ASC"
            If rb5.Checked Then sql = sql & " ORDER BY NumeroCheque, EntidadNM ASC"
        Else
            ' rb1 without cb2 adds no ORDER BY, so rows come back in whatever order the server
            ' returns them.
            If rb1.Checked Then Return
            If rb2.Checked Then sql = sql & " ORDER BY DepartamentoNM ASC"
            If rb3.Checked Then sql = sql & " ORDER BY ProyectoNM ASC"
            If rb4.Checked Then sql = sql & " ORDER BY CategoriaNM ASC"
            If rb5.Checked Then sql = sql & " ORDER BY EntidadNM ASC"
        End If
    End Sub
    ''' <summary>
    ''' Employee-file mode (rb6): joins each payroll row to its Empleados record on the employee
    ''' code and sorts by EmpSort. It does not read rbP1 to rbP3, the group list or cb2.
    ''' </summary>
    Private Sub SqlReportByArchivoEmp()
        'SELECT Nominas.*, Empleados.* FROM Nominas INNER JOIN Empleados ON Nominas.CodigoNM = Empleados.Codigo WHERE FechaNM = '2025-01-08' ORDER BY EmpSort
        sql = "SELECT Nominas.*, Empleados.* FROM Nominas INNER JOIN Empleados ON Nominas.CodigoNM = Empleados.Codigo "
        sql = sql & "WHERE FechaNM='" & FechaEnUso & "' ORDER BY EmpSort"
    End Sub
    ''' <summary>
    ''' Selects the first item equal to DPCE. If none matches, the selection stays as it was, but
    ''' the list is made visible either way.
    ''' </summary>
    Private Sub VerifyWhichIsUse()
        'para prevenir que el sistema no sepa cual esta seleccionado, marca en listbox2
        'cual esta en uso. esto hace que puds seleccionarlo y todo permanece claro
        For X As Integer = 0 To ListBox2.Items.Count - 1
            If ListBox2.Items(X) = DPCE Then
                ListBox2.SetSelected(X, True)
                Exit For
            End If
        Next
        ListBox2.Visible = True
    End Sub
    ''' <summary>
    ''' All-employees mode. It disables ListBox2 before building the query so that SetSqlForReport
    ''' skips group filtering, then redraws with the combo's report. It returns at once when
    ''' FlagStart is set or answer is 156, and after building the query when answer is 97.
    ''' </summary>
    Private Sub rb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.Click
        'todos los empleados sin agrupación
        If FlagStart Or answer = 156 Then Return
        ListBox2.Visible = False
        ListBox2.Enabled = False
        SetSqlForReport()
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    Private Sub rb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.Click
        'por Departamento
        If FlagStart Or answer = 156 Then Return
        SetListBox2SiAplica()
        ListBox2.Visible = True
        ListBox2.Enabled = True
        Me.DPCE = ListBox2.SelectedItem
        SetSqlForReport()
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Same flow as rb2_Click; the list comes from ProyList and the filter is on ProyectoNM.
    ''' </summary>
    Private Sub rb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.Click
        'por Proyectos
        If FlagStart Or answer = 156 Then Return
        SetListBox2SiAplica()
        ListBox2.Visible = True
        ListBox2.Enabled = True
        Me.DPCE = ListBox2.SelectedItem
        SetSqlForReport()
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Same flow as rb2_Click; the list comes from CatList and the filter is on CategoriaNM.
    ''' </summary>
    Private Sub rb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4.Click
        'por categorias
        If FlagStart Or answer = 156 Then Return
        SetListBox2SiAplica()
        ListBox2.Visible = True
        ListBox2.Enabled = True
        Me.DPCE = ListBox2.SelectedItem
        SetSqlForReport()
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Same flow as rb2_Click; the list comes from EntList and the filter is on EntidadNM.
    ''' </summary>
    Private Sub rb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb5.Click
        'por entidad
        If FlagStart Or answer = 156 Then Return
        SetListBox2SiAplica()
        ListBox2.Visible = True
        ListBox2.Enabled = True
        Me.DPCE = ListBox2.SelectedItem
        SetSqlForReport()
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Switches to the Empleados join. ListBox2 is disabled so that a later date click does not
    ''' show it again.
    ''' </summary>
    Private Sub rb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb6.Click
        If FlagStart Or answer = 156 Then Return
        ListBox2.Visible = False
        ListBox2.Enabled = False
        SqlReportByArchivoEmp()
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Shared handler for the three EmpAgrNS options; it rebuilds the query for the current
    ''' grouping (SqlReportByArchivoEmp for rb6, SetSqlForReport otherwise) and redraws.
    ''' </summary>
    Private Sub rb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP3.Click, rbP1.Click, rbP2.Click
        If FlagStart Or answer = 156 Then Return
        If rb6.Checked Then
            SqlReportByArchivoEmp()
        Else
            SetSqlForReport()
        End If
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' SetSqlForReport does not read cb1, so the query is unchanged; only the redraw follows the
    ''' new totals setting.
    ''' </summary>
    Private Sub cb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.Click
        'totales
        If FlagStart Or answer = 156 Then Return
        If rb6.Checked Then
            SqlReportByArchivoEmp()
        Else
            SetSqlForReport()
        End If
        If answer = 97 Then Return
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' The check-number query is built for the grouping in effect before rb1 is forced. Setting
    ''' rb1.Checked in code raises no Click, so rb1_Click does not run and the query built above is
    ''' the one used.
    ''' </summary>
    Private Sub cb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.Click
        'por numero de cheque
        If FlagStart Or answer = 156 Then Return
        SetSqlForReport()
        If answer = 97 Then Return
        rb1.Checked = True
        If ComboBox1.SelectedIndex = 0 Then ShowRegularRep()
        If ComboBox1.SelectedIndex = 1 Then ShowRegularFA()
        If ComboBox1.SelectedIndex = 2 Then ShowRegularHoras()
        If ComboBox1.SelectedIndex = 3 Then ShowRegularCheques()
        If ComboBox1.SelectedIndex = 4 Then ShoPagosYDeducciones()
    End Sub
    ''' <summary>
    ''' Puts rbP1 and rb1 back and saves them through SetDefaultAfter, so the next GetDefaultOptions
    ''' starts in all-employees mode with no EmpAgrNS filter.
    ''' </summary>
    Private Sub ResetSiNoHayEntradas()
        rbP1.Checked = True
        rb1.Checked = True
        SetDefaultAfter()
    End Sub
    Private Sub SetListBox2SiAplica()
        'si la selecion es otra que todos, este prepara el listbox2 para contenido
        'que depende de listbox1
        'todos los empleados en listbox2, lista en el TODOS
        'si dep, lista los departamentos
        'si proy, lista proyectos
        'si cat, lista categorias
        'si ent, lista entidades
        ListBox2.Items.Clear()
        If rb2.Checked Then
            If DepList.Count - 1 > -1 Then
                ListBox2.Items.Add("TODOS")
                For i = 0 To DepList.Count - 1
                    ListBox2.Items.Add(DepList(i))
                Next
            Else
                ListBox2.Items.Add("TODOS")
            End If
        End If
        If rb3.Checked Then
            If ProyList.Count - 1 > -1 Then
                ListBox2.Items.Add("TODOS")
                For i = 0 To ProyList.Count - 1
                    ' Entries equal to &SNC or &SNP are left out of the project list; the category
                    ' list below skips the same two values.
                    If ProyList(i) <> "&SNC" And ProyList(i) <> "&SNP" Then
                        ListBox2.Items.Add(ProyList(i))
                    End If
                Next
            Else
                ListBox2.Items.Add("TODOS")
            End If
        End If
        If rb4.Checked Then
            If CatList.Count - 1 > -1 Then
                ListBox2.Items.Add("TODOS")
                For i = 0 To CatList.Count - 1
                    If CatList(i) <> "&SNC" And CatList(i) <> "&SNP" Then
                        ListBox2.Items.Add(CatList(i))
                    End If
                Next
            Else
                ListBox2.Items.Add("TODOS")
            End If
        End If
        If rb5.Checked Then
            If EntList.Count - 1 > -1 Then
                ListBox2.Items.Add("TODOS")
                For i = 0 To EntList.Count - 1
                    ListBox2.Items.Add(EntList(i))
                Next
            Else
                ListBox2.Items.Add("TODOS")
            End If
        End If
        ListBox2.Enabled = True
        ListBox2.SetSelected(0, True)
    End Sub
    ''' <summary>
    ''' Fills ListBox1 with every distinct payroll date, in descending order of the stored FechaNm,
    ''' and converts each value with FechaInvertBackE for display; ListBox1_Click converts back with
    ''' FechaInvertE. A read error is shown in a message box and ends the loop, leaving the dates
    ''' read so far.
    ''' </summary>
    Private Sub ShowFechas()
        ListBox1.Items.Clear()

        Using Conn As New MySqlConnection(Me.ConnString)
            Dim cmd As MySqlCommand = Conn.CreateCommand
            cmd.CommandText = "SELECT DISTINCT FechaNm FROM Nominas ORDER BY FechaNm DESC"

            Conn.Open()
            rd = cmd.ExecuteReader
            Try
                Do While rd.Read = True
                    f = rd("FechaNm")
                    f = FechaInvertBackE(f)
                    ListBox1.Items.Add(f)
                Loop
            Catch ex As Exception
                RenvoDor.Show(ex.Message & vbCrLf & "Most Nominas Show Fech", MsgBoxStyle.OkOnly, "Atención")
            Finally
                rd.Close()
            End Try
        End Using

    End Sub
    Private Sub SetColumnsForRep()
        'elimina columnas viejos si los hubiere creadas
        'crea columnas nuevas con los headers del
        'dataset creado por SetSql
        UltraGrid1.DataSource = Nothing
        ' The grid's look is reset for every report: read-only cells, no row selectors, whole-row
        ' selection, alternating row colours, and a caption with the selected date.
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "NÓMINA DE: " & ListBox1.SelectedItem
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
            End With
            .Override.AllowUpdate = DefaultableBoolean.False
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 20
            .Override.CellAppearance.FontData.SizeInPoints = 9
        End With

        ' Takes characters 7 to 10 of the displayed date as the year; for a value like 17-06-2006
        ' that gives 2006, so the display format must keep the year at that position.
        AnoInUse = Mid(ListBox1.SelectedItem, 7, 4)
        ' Columns and rows are cleared and the table rebound so the grid band matches the new
        ' column set; Layouts.Clear drops any layout kept for the old shape.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()
        Dim column As DataColumn = New DataColumn

        ' Column order is fixed: the code, one grouping column (none for rb6), then fourteen
        ' amount columns. That gives 16 columns for rb1 to rb5 and 15 for rb6.
        column = New DataColumn("Código Empleado", GetType(String))
        dataTable.Columns.Add(column)
        If rb6.Checked Then
        Else
            ' If no grouping is checked, rb1 is forced, so outside rb6 a grouping column always
            ' follows the code.
            If Not rb1.Checked And Not rb2.Checked And Not rb3.Checked And Not rb4.Checked And Not rb5.Checked And Not rb6.Checked Then rb1.Checked = True
            If rb1.Checked Then
                column = New DataColumn("Sorteo", GetType(String))
                dataTable.Columns.Add(column)
            End If
            If rb2.Checked Then
                column = New DataColumn("Departamento", GetType(String))
                dataTable.Columns.Add(column)
            End If
            If rb3.Checked Then
                column = New DataColumn("Proyecto", GetType(String))
                dataTable.Columns.Add(column)
            End If
            If rb4.Checked Then
                column = New DataColumn("Categoría", GetType(String))
                dataTable.Columns.Add(column)
            End If
            If rb5.Checked Then
                column = New DataColumn("Entidad", GetType(String))
                dataTable.Columns.Add(column)
            End If
        End If
        ' Every amount column is typed String, so the grid shows and sorts these values as text.
        column = New DataColumn("Num Ck", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Total Pagos", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("S.Soc", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Inc Tx", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Incap", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("SChof", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("D Adic", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("D Fijas", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("D Otras", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Tot Ded", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Tot Neto", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Pag no trb", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("T.Neto Nom", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("PIDN", GetType(String))
        dataTable.Columns.Add(column)
        column = Nothing

        ' The auto-resize runs while the table has no rows; the fixed widths below then override
        ' the first twelve columns.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

        ' Alignment and widths are set by position, not by name. In rb6 mode column 1 is Num Ck
        ' rather than a grouping column, so the same indices fall on different headers.
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(1).CellAppearance.TextHAlign = HAlign.Center
            .Columns(2).CellAppearance.TextHAlign = HAlign.Right
            .Columns(0).Width = 220
            .Columns(1).Width = 80
            .Columns(2).Width = 70
            .Columns(3).Width = 80
            .Columns(4).Width = 70
            .Columns(5).Width = 70
            .Columns(6).Width = 50
            .Columns(7).Width = 70
            .Columns(8).Width = 70
            .Columns(9).Width = 70
            .Columns(10).Width = 70
            .Columns(11).Width = 70
        End With
    End Sub
End Class
