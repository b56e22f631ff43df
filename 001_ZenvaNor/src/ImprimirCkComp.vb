Imports System.ComponentModel
Imports MySqlConnector

''' <summary>
''' Lets the user pick a pay date and a range of employees, then builds check or pay-stub PDFs for
''' that range or emails the stubs. ShowFechas fills ListBox1 with the distinct dates in Nominas. A
''' date click sets the shared valor8, and one of CreateSQL, CreateSQLSegunArchivo or
''' CreateSQLSegunCodigo writes the shared sql string, which GetEmpleados must run next to refill
''' the start list (ListBox2), the end list (ListBox3) and the pID list CkCompTrans. setCkCompList
''' copies the chosen start-to-end slice into CkCompTPrn. Sort, filter, mode and delay choices live
''' in Compdata and are saved through CompdataXmlSaveNormal, so Activated can restore them.
''' FlagStart makes the handlers skip their work while the code itself changes controls.
''' </summary>
Public Class ImprimirCkComp
    ''' <summary>
    ''' Holds the name most recently matched by the search box, or "" when the last search found
    ''' nothing.
    ''' </summary>
    Dim cog As String

    ''' <summary>
    ''' The form opens at a fixed size with AutoScroll off; Load then maximizes it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AutoScroll = False
        Size = New System.Drawing.Size(1002, 701)
    End Sub
    ''' <summary>
    ''' The ReSize component is on from handle creation until the first Shown. Load also turns it
    ''' on, so it only works while the form is first being laid out.
    ''' </summary>
    Private Sub ImprimirCkComp_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        ReSize1.Enabled = True
    End Sub
    Private Sub ImprimirCkComp_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ReSize1.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs every time the form regains focus, not only once, so it re-reads saved settings, the
    ''' pay dates and the employees each time. The group, date and range picked before are kept
    ''' while they are still listed.
    ''' </summary>
    Private Sub ImprimirCkComp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        UseForm = "ImprimirCkComp"
        ' The group picked in ListBox4 before this activation, kept for the return.
        Dim GrupoEscogido As Object = ListBox4.SelectedItem
        ' ImpCkOComp True means stub mode; ub3's text, set by these two methods, is what ub1_Click
        ' later reads to pick the mode.
        If Compdata.ImpCkOComp = True Then
            ResetToPrintComprobantes()
        Else
            ResetToPrintCheques()
        End If
        ' ImpSort 0 to 5 selects rb1, rb2, rb3, rb4, rb5, rb6. Values 4 and 5, the saved file and
        ' code orders, also disable the filter panel. Setting Checked in code does not raise Click, so the rb
        ' handlers do not reload anything here.
        If Compdata.ImpSort = 0 Then rb1.Checked = True
        If Compdata.ImpSort = 1 Then rb2.Checked = True
        If Compdata.ImpSort = 2 Then rb3.Checked = True
        If Compdata.ImpSort = 3 Then rb4.Checked = True
        If Compdata.ImpSort = 4 Then
            rb5.Checked = True
            Panel2.Enabled = False
        End If
        If Compdata.ImpSort = 5 Then
            rb6.Checked = True
            Panel2.Enabled = False
        End If
        ' ImpDebI 0 to 3 selects rbd1 to rbd4. For 1 to 3, ListBox4 is filled with the
        ' departments, projects or categories, the sort goes back to rb1, and the first entry
        ' becomes the filter value valor1 unless the group picked before is still listed.
        If Compdata.ImpDebI = 0 Then rbd1.Checked = True
        If Compdata.ImpDebI = 1 Then
            rbd2.Checked = True
            rb1.Checked = True
            i2 = 0
            ListBox4.Items.Clear()
            For i = 0 To DepList.Count() - 1
                ListBox4.Items.Add(DepList(i2))
                i2 = i2 + 1
            Next
            ' With no groups to pick from, both employee lists are emptied and the jump skips the
            ' delay restore. ListBox4 stays hidden, so CreateSQL below builds an unfiltered query.
            If ListBox4.Items.Count - 1 = -1 Then
                ListBox2.Items.Clear()
                ListBox3.Items.Clear()
                GoTo noscrol
            End If
            ListBox4.Visible = True
            valor1 = ListBox4.Items.Item(0)
            ListBox4.SelectedIndex = 0
        End If
        If Compdata.ImpDebI = 2 Then
            rbd3.Checked = True
            rb1.Checked = True
            i2 = 0
            ListBox4.Items.Clear()
            For i = 0 To ProyList.Count() - 1
                If ProyList(i2) <> "&SNP" Then ListBox4.Items.Add(ProyList(i2))
                i2 = i2 + 1
            Next
            If ListBox4.Items.Count - 1 = -1 Then
                ListBox2.Items.Clear()
                ListBox3.Items.Clear()
                GoTo noscrol
            End If
            ListBox4.Visible = True
            valor1 = ListBox4.Items.Item(0)
            ListBox4.SelectedIndex = 0
        End If
        If Compdata.ImpDebI = 3 Then
            rbd4.Checked = True
            rb1.Checked = True
            i2 = 0
            ListBox4.Items.Clear()
            For i = 0 To CatList.Count() - 1
                If CatList(i2) <> "&SNC" Then ListBox4.Items.Add(CatList(i2))
                i2 = i2 + 1
            Next
            If ListBox4.Items.Count - 1 = -1 Then
                ListBox2.Items.Clear()
                ListBox3.Items.Clear()
                GoTo noscrol
            End If
            ListBox4.Visible = True
            valor1 = ListBox4.Items.Item(0)
            ListBox4.SelectedIndex = 0
        End If
        ' On a return to the form, the group picked before stays the filter while it is still listed.
        If GrupoEscogido IsNot Nothing AndAlso ListBox4.Items.Contains(GrupoEscogido) Then
            valor1 = GrupoEscogido
            ListBox4.SelectedItem = GrupoEscogido
        End If
        ' tDelayed 1 means delayed printing was on; the saved delay goes back into mTime.
        If Compdata.tDelayed = 1 Then
            rbt1.Checked = True
            mTime.Text = Compdata.tDelayTime
        End If

noscrol:
        ' The date, date text, range and pIDs picked before this activation, kept for the return.
        Dim FechaEscogida As Object = ListBox1.SelectedItem
        Dim FechaTexto As String = mbFecha.Text
        Dim Desde As Integer = ListBox2.SelectedIndex
        Dim Hasta As Integer = ListBox3.SelectedIndex
        Dim PIDsAntes As New List(Of Integer)(CkCompTrans)
        ShowFechas()
        ' When ShowFechas found at least one date, the newest date, first because of the DESC
        ' order, becomes the default. On a return to the form, the date picked before stays while
        ' it is still listed.
        If ListBox1.Items.Count > 0 Then
            mbFecha.Text = ListBox1.Items(0)
            ' valor8 holds the date converted back by FechaInvertE into the form stored in FechaNm.
            ' Every query compares against it.
            valor8 = FechaInvertE(ListBox1.Items(0))
            If FechaEscogida IsNot Nothing AndAlso ListBox1.Items.Contains(FechaEscogida) Then
                ListBox1.SelectedItem = FechaEscogida
                mbFecha.Text = FechaTexto
                valor8 = FechaInvertE(FechaEscogida)
            End If
        End If
        ' rb5 and rb6 need the join with Empleados for their EmpSort and code orders; every other
        ' choice goes through CreateSQL.
        If rb5.Checked = True Then CreateSQLSegunArchivo() Else If rb6.Checked = True Then CreateSQLSegunCodigo() Else Call CreateSQL()
        Call GetEmpleados()
        ' The range picked before is chosen again when the same employees are listed in the same
        ' order.
        If Desde >= 0 AndAlso Hasta >= 0 AndAlso CkCompTrans.SequenceEqual(PIDsAntes) Then
            ListBox2.SelectedIndex = Desde
            ListBox3.SelectedIndex = Hasta
            Call setCkCompList()
        End If
        FlagStart = False
        Me.Cursor = Cursors.Default
        Me.Text = SysDatos.sNombrePat
    End Sub
    ''' <summary>
    ''' FlagStart stays True while the controls are set up, so their handlers make no saves or
    ''' queries during loading.
    ''' </summary>
    Private Sub ImprimirCkComp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FlagStart = True
        WindowState = FormWindowState.Maximized
        Panel1.Left = 3
        Panel1.Top = 53
        ListBox1.ColumnWidth = 80
        Panel5.Left = Me.Width / 2 + Me.Left - Panel5.Width / 2
        Panel5.Top = Me.Height / 2 + Me.Top - Panel5.Height / 2
        ResetTabStop()
        FlagStart = False
        ReSize1.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Takes the sort and filter radio buttons out of the tab order; called again after each change
    ''' of checked button.
    ''' </summary>
    Private Sub ResetTabStop()
        rb1.TabStop = False
        rb2.TabStop = False
        rb3.TabStop = False
        rb4.TabStop = False
        rbd1.TabStop = False
        rbd2.TabStop = False
        rbd3.TabStop = False
        rbd4.TabStop = False
    End Sub
    ''' <summary>
    ''' Puts the form in check mode. ub3 now offers the switch to stubs, and that text doubles as
    ''' the mode flag. CkUltImp is a string, and adding 1 converts it to a number: "1500" gives a
    ''' next check number of 1501 and a last-used number of 1500.
    ''' </summary>
    Private Sub ResetToPrintCheques()
        ub1.Text = "Mostar PDF Cheques"
        ub3.Text = "Reset para Comprobantes"
        tbCodigoS.Text = ""
        Label10.Text = "Mostrar PDF Cheques"
        Label7.Text = "Fecha a Imprimir en el Cheque"
        If Compdata.CkUltImp <> "" Then
            mNumCk.Text = Compdata.CkUltImp + 1
            tbUCk.Text = Compdata.CkUltImp
        End If
        Panel3.Visible = True
        ub5.Visible = False
        ck1.Visible = False
        ck2.Visible = False
    End Sub
    ''' <summary>
    ''' Puts the form in stub mode, shows the one-stub-per-page and email options, and hides the
    ''' check-number panel. Saved True values check the boxes; False leaves them as they are.
    ''' </summary>
    Private Sub ResetToPrintComprobantes()
        ub1.Text = "Mostar PDF Comprobantes"
        ub3.Text = "Reset para Cheques"
        tbCodigoS.Text = ""
        Label10.Text = "Mostrar PDF Comprobantes"
        Label7.Text = "Fecha a Imprimir en el Comprobante"
        If Compdata.ComproUnoSolo = True Then ck1.Checked = True
        If Compdata.EmailTodosQT = True Then ck2.Checked = True
        Panel3.Visible = False
        ck1.Visible = True
        ck2.Visible = True
        ub5.Visible = True
    End Sub

    ''' <summary>
    ''' Reads each distinct FechaNm newest first and keeps only 8-character values. It rearranges
    ''' them as characters 5-6, 7-8 and 1-4 joined by slashes for display. On a database error the
    ''' list stays empty and a message is shown.
    ''' </summary>
    Private Sub ShowFechas()
        ListBox1.Items.Clear()
        Try
            Using conection As New MySqlConnection(GetMariaDBConnString())
                conection.Open()
                Using sqlCmd As New MySqlCommand("SELECT DISTINCT FechaNm FROM Nominas ORDER BY FechaNm DESC", conection)
                    Using reader As MySqlDataReader = sqlCmd.ExecuteReader()
                        While reader.Read
                            f = reader("FechaNm").ToString
                            If f.Length = 8 Then
                                f = f.Substring(4, 2) & "/" & f.Substring(6, 2) & "/" & f.Substring(0, 4)
                                ListBox1.Items.Add(f)
                            End If
                        End While
                    End Using
                End Using
            End Using
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Catch ex As Exception
            RenvoDor.Show(ex.Message & vbCrLf & "Show Fechas Impr Cks", MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    ''' <summary>
    ''' Only builds the query text into sql; GetEmpleados runs it. While ListBox4 is visible, the
    ''' rows are filtered to the chosen group in valor1 with no ORDER BY. Otherwise rb2 to rb4 drop
    ''' rows with an empty group and order by that group. rb1 adds nothing, leaving the database's
    ''' row order.
    ''' </summary>
    Private Sub CreateSQL()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        sql = "SELECT * FROM Nominas WHERE FechaNm='" + MySqlHelper.EscapeString(valor8) + "'"
        If ListBox4.Visible = True Then
            If rbd2.Checked = True Then sql = sql + " AND DepartamentoNM='" + MySqlHelper.EscapeString(valor1) + "'"
            If rbd3.Checked = True Then sql = sql + " AND ProyectoNM='" + MySqlHelper.EscapeString(valor1) + "'"
            If rbd4.Checked = True Then sql = sql + " AND CategoriaNM='" + MySqlHelper.EscapeString(valor1) + "'"
        Else  'Aqui no ha Agrupada
            If rb2.Checked Then sql = sql + " AND DepartamentoNM<>'' ORDER BY DepartamentoNM ASC"
            If rb3.Checked Then sql = sql + " AND ProyectoNM<>'' ORDER BY ProyectoNM ASC"
            If rb4.Checked Then sql = sql + " AND CategoriaNM<>'' ORDER BY CategoriaNM ASC"
        End If
    End Sub
    ''' <summary>
    ''' Joins each payroll row to its employee record so the list follows the EmpSort column.
    ''' </summary>
    Private Sub CreateSQLSegunArchivo()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        sql = "SELECT Nominas.*, Empleados.* FROM Nominas INNER JOIN Empleados ON Nominas.CodigoNM = Empleados.Codigo WHERE FechaNM='" + MySqlHelper.EscapeString(valor8) + "' ORDER BY EmpSort"
    End Sub
    ''' <summary>
    ''' Same join, ordered by employee code; used by rb6.
    ''' </summary>
    Private Sub CreateSQLSegunCodigo()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        sql = "SELECT Nominas.*, Empleados.* FROM Nominas INNER JOIN Empleados ON Nominas.CodigoNM = Empleados.Codigo WHERE FechaNM='" + MySqlHelper.EscapeString(valor8) + "' ORDER BY Nominas.CodigoNM ASC"
    End Sub

    ''' <summary>
    ''' Runs the current sql and fills ListBox2 and ListBox3 with the same names. Index i in either
    ''' list therefore matches the pID in CkCompTrans(i). CkCompTPrn is cleared, so any earlier
    ''' range is dropped and must be chosen again. The name is first name, initial and both
    ''' surnames, with Trim removing the gaps left by blank parts. i4 ends as the row count.
    ''' </summary>
    Private Sub GetEmpleados()
        i4 = 0
        CkCompTrans.Clear()
        CkCompTPrn.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        Try
            Using conection As New MySqlConnection(GetMariaDBConnString())
                conection.Open()
                Using sqlCmd As New MySqlCommand(sql, conection)
                    Using reader As MySqlDataReader = sqlCmd.ExecuteReader()
                        While reader.Read
                            f = Trim(reader("Nombre").ToString & " " & reader("Inicial").ToString)
                            f = Trim(f & " " & reader("ApellidoPat").ToString & " " & reader("ApellidoMat").ToString)
                            ListBox2.Items.Add(f)
                            ListBox3.Items.Add(f)
                            CkCompTrans.Add(CInt(reader("pID")))
                            i4 = i4 + 1
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message & vbCrLf & "Get Empleados Impr Cks", MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    ''' <summary>
    ''' Shared by three masked boxes but only checks mbFecha, and only while it has focus. With
    ''' ExcludePromptAndLiterals the text is digits only, so only 6 or 8 digits are accepted. Any
    ''' other length, or tr = 255 from VerificarFecha, puts back CurValue and returns focus to the
    ''' box.
    ''' </summary>
    Private Sub CheckFecha(ByVal sender As Object, ByVal e As CancelEventArgs) Handles mbFecha.Validating, mNumCk.Validating, mTime.Validating
        If FlagStart = True Then Exit Sub
        If mbFecha.Focused Then
            f = mbFecha.Text
            If f = "" Then Exit Sub
            If Len(f) <> 6 And Len(f) <> 8 Then
                mbFecha.Text = CurValue
                mbFecha.Focus()
                Exit Sub
            End If
            VerificarFecha(f)
            If tr = 255 Then
                mbFecha.Text = CurValue
                mbFecha.Focus()
                Exit Sub
            Else
                mbFecha.Text = f
            End If
        End If
    End Sub
    ''' <summary>
    ''' A date click updates the shown date, clears the search, recomputes valor8 and reloads the
    ''' employees with the query that matches the current sort.
    ''' </summary>
    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click, ListBox5.Click
        If sender Is ListBox5 Then Exit Sub
        b = ListBox1.SelectedItem
        mbFecha.Text = b
        tbCodigoS.Text = ""
        valor8 = FechaInvertE(b)
        If rb5.Checked = True Then CreateSQLSegunArchivo() Else If rb6.Checked = True Then CreateSQLSegunCodigo() Else Call CreateSQL()
        GetEmpleados()
    End Sub
    ''' <summary>
    ''' ListBox2 is the first employee and ListBox3 the last. The end is pushed forward so it is
    ''' never before the start.
    ''' </summary>
    Private Sub ListBox2_Click(sender As Object, e As EventArgs) Handles ListBox2.Click
        tbCodigoS.Text = ""
        If ListBox3.SelectedIndex < ListBox2.SelectedIndex Then ListBox3.SelectedIndex = ListBox2.SelectedIndex
        Call setCkCompList()
    End Sub
    Private Sub ListBox3_Click(sender As Object, e As EventArgs) Handles ListBox3.Click
        tbCodigoS.Text = ""
        If ListBox3.SelectedIndex < ListBox2.SelectedIndex Then ListBox3.SelectedIndex = ListBox2.SelectedIndex
        Call setCkCompList()
    End Sub
    ''' <summary>
    ''' Copies the pIDs from start to end inclusive: start 2 and end 4 give the pIDs at 2, 3 and 4.
    ''' If either list has no selection, CkCompTPrn stays empty.
    ''' </summary>
    Private Sub setCkCompList()
        CkCompTPrn.Clear()
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        If ListBox3.SelectedIndex < 0 Then Exit Sub
        If ListBox3.SelectedIndex < ListBox2.SelectedIndex Then ListBox3.SelectedIndex = ListBox2.SelectedIndex
        Dim x, y As Long
        x = ListBox2.SelectedIndex
        y = ListBox3.SelectedIndex
        For i = x To y
            CkCompTPrn.Add(CkCompTrans(i))
        Next
    End Sub
    ''' <summary>
    ''' Sets answer to 118 when ComprobanteConf has no rows or the query fails, and to 0 otherwise.
    ''' Without internet it returns after the dialog and leaves answer as it was.
    ''' </summary>
    Private Sub checkIfCompConfigurationExist()
        If InternetAvialable() = False Then
            MsgId = "NoInternet"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Try
            Using conection As New MySqlConnection(GetMariaDBConnString())
                conection.Open()
                Dim swp As String = "SELECT COUNT(*) FROM ComprobanteConf"
                Using sqlCmd As New MySqlCommand(swp, conection)
                    i = Convert.ToInt32(sqlCmd.ExecuteScalar())
                End Using
            End Using
            answer = 0
            If i = 0 Then answer = 118
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 118
        End Try
    End Sub
    ''' <summary>
    ''' Same check for CkConf, without the internet test.
    ''' </summary>
    Private Sub checkIfChequeConfigurationExist()
        Try
            Using conection As New MySqlConnection(GetMariaDBConnString())
                conection.Open()
                Dim swp As String = "SELECT COUNT(*) FROM CkConf"
                Using sqlCmd As New MySqlCommand(swp, conection)
                    i = Convert.ToInt32(sqlCmd.ExecuteScalar())
                End Using
            End Using
            answer = 0
            If i = 0 Then answer = 118
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 118
        End Try
    End Sub
    ''' <summary>
    ''' Picking a group makes it the filter value and reloads the employees.
    ''' </summary>
    Private Sub ListBox4_Click(sender As Object, e As EventArgs) Handles ListBox4.Click
        If ListBox4.Items.Count - 1 = -1 Then
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
        Else
            valor1 = ListBox4.Items.Item(ListBox4.SelectedIndex)
            Call CreateSQL()
            Call GetEmpleados()
        End If
    End Sub
    ''' <summary>
    ''' An empty From address passes this check; any other text must satisfy EmailAddressCheck, or
    ''' the error dialog shows and focus returns to the box.
    ''' </summary>
    Private Sub ValidateEmail(sender As Object, e As CancelEventArgs)
        If tbEmailFrom.Text = "" Then Exit Sub
        If EmailAddressCheck(tbEmailFrom.Text) = False Then
            MsgId = "WrongEmail"
            ErrMsgDialog.ShowDialog()
            tbEmailFrom.Focus()
        End If
    End Sub
    Private Sub tbEmailFrom_KeyUp(sender As Object, e As KeyEventArgs)
        Label17.Visible = False
    End Sub
    ''' <summary>
    ''' Allows space (32), codes 44 to 57 (comma, hyphen, period, slash and digits) and A to Z (65
    ''' to 90). The box already uppercases letters. On any other character that character is cut
    ''' out: "JUAN#" becomes "JUAN". Setting Text raises this
    ''' handler again on the shorter text. SelectionStart at MaxLength puts the caret at the end.
    ''' </summary>
    Private Sub SetChars2(ByVal sender As Object, ByVal e As EventArgs) Handles tbCodigoS.TextChanged
        If FlagStart = True Then Exit Sub
        Dim ll As Integer
        Dim code As Integer
        ll = Len(sender.Text)
        If sender.text = "" Then Exit Sub
        For x = 1 To ll
            c = Mid(sender.Text, x, 1)
            code = Asc(c)
            If code = 32 Then Continue For
            If code >= 44 And code <= 57 Then Continue For
            If code < 65 Or code > 90 Then
                b = sender.text
                sender.text = b.Remove(x - 1, 1)
                sender.SelectionStart = sender.MaxLength
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves the delay on every key release. Any exception here is swallowed, so the earlier saved
    ''' values remain.
    ''' </summary>
    Private Sub SetTime(sender As Object, e As KeyEventArgs) Handles mTime.KeyUp
        Try
            TDelay = mTime.Text
            Compdata.tDelayed = 1
            Compdata.tDelayTime = TDelay
            CompdataXmlSaveNormal()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Selects the first name in ListBox2 that starts with the typed text; typing "MA" picks the
    ''' first name beginning with MA. The first equal name in ListBox3 is selected too. Enter or Tab
    ''' clears the search. A match also rebuilds CkCompTPrn through setCkCompList.
    ''' </summary>
    Private Sub tbCodigoS_KeyUp(sender As Object, e As KeyEventArgs) Handles tbCodigoS.KeyUp
        If tbCodigoS.Text = "" Then Exit Sub
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Tab Then
            tbCodigoS.Text = ""
            Exit Sub
        End If
        If ListBox2.Items.Count > 0 Then ListBox2.SetSelected(0, False)
        valx = Len(tbCodigoS.Text)
        If ListBox2.Items.Count - 1 > -1 Then
            For i = 0 To ListBox2.Items.Count - 1
                ListBox2.SetSelected(i, False)
                c = ListBox2.Items(i).ToString()
                If Mid(c, 1, valx) = tbCodigoS.Text Then
                    ListBox2.SetSelected(i, True)
                    cog = c
                    For i2 = 0 To ListBox3.Items.Count - 1
                        If cog = ListBox3.Items(i2).ToString() Then
                            ListBox3.SetSelected(i2, True)
                            Exit For
                        End If
                    Next
                    Call setCkCompList()
                    Exit Sub
                End If
            Next
            cog = ""
        End If
    End Sub
    ''' <summary>
    ''' Turns delayed printing on and enables mTime; a saved delay of 0 shows as "0".
    ''' </summary>
    Private Sub rbt1_Click(sender As Object, e As EventArgs) Handles rbt1.Click
        If FlagStart = True Then Exit Sub
        Compdata.tDelayed = 1
        If Compdata.tDelayTime = 0 Then mTime.Text = "0"
        CompdataXmlSaveNormal()
        mTime.Enabled = True
        mTime.Focus()
    End Sub
    ''' <summary>
    ''' Turns the delay off and clears it in both the settings and the box.
    ''' </summary>
    Private Sub rbt2_Click(sender As Object, e As EventArgs) Handles rbt2.Click
        If FlagStart = True Then Exit Sub
        TDelay = 0
        Compdata.tDelayed = 0
        Compdata.tDelayTime = 0
        CompdataXmlSaveNormal()
        mTime.Enabled = False
        mTime.Text = ""
        mNumCk.Focus()
    End Sub
    ''' <summary>
    ''' Saves the sort, hides and empties the group list, and sets the filter back to all. FlagStart
    ''' is raised around that change so no handler reloads in between. The rebuild then happens
    ''' once, and with ListBox4 hidden CreateSQL takes its sort branch. rb2 to rb4 follow the same
    ''' steps with their own ImpSort value.
    ''' </summary>
    Private Sub rb1_Click(sender As Object, e As EventArgs) Handles rb1.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpSort = 0
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        FlagStart = True
        rbd1.Checked = True
        ResetTabStop()
        Panel2.Enabled = True
        CreateSQL()
        GetEmpleados()
        FlagStart = False
    End Sub
    Private Sub rb2_Click(sender As Object, e As EventArgs) Handles rb2.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpSort = 1
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        FlagStart = True
        rbd1.Checked = True
        ResetTabStop()
        Panel2.Enabled = True
        CreateSQL()
        GetEmpleados()
        FlagStart = False
    End Sub
    Private Sub rb3_Click(sender As Object, e As EventArgs) Handles rb3.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpSort = 2
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        FlagStart = True
        rbd1.Checked = True
        ResetTabStop()
        Panel2.Enabled = True
        CreateSQL()
        GetEmpleados()
        FlagStart = False
    End Sub
    Private Sub rb4_Click(sender As Object, e As EventArgs) Handles rb4.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpSort = 3
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        FlagStart = True
        rbd1.Checked = True
        ResetTabStop()
        Panel2.Enabled = True
        CreateSQL()
        GetEmpleados()
        FlagStart = False
    End Sub
    ''' <summary>
    ''' File order uses the join query, which has no group filter, so the filter panel is disabled.
    ''' </summary>
    Private Sub rb5_Click(sender As Object, e As EventArgs) Handles rb5.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpSort = 4
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        FlagStart = True
        rbd1.Checked = True
        ResetTabStop()
        Panel2.Enabled = False
        CreateSQLSegunArchivo()
        GetEmpleados()
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Code order also uses a join query without filters, so the filter panel is disabled here as
    ''' well.
    ''' </summary>
    Private Sub rb6_Click(sender As Object, e As EventArgs) Handles rb6.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpSort = 5
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        FlagStart = True
        rbd1.Checked = True
        ResetTabStop()
        Panel2.Enabled = False
        CreateSQLSegunCodigo()
        GetEmpleados()
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Clears the group filter, reloads, and hides and empties the group list.
    ''' </summary>
    Private Sub rbd1_Click(sender As Object, e As EventArgs) Handles rbd1.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpDebI = 0
        CompdataXmlSaveNormal()
        Call CreateSQL()
        Call GetEmpleados()
        ListBox4.Visible = False
        ListBox4.Items.Clear()
        ResetTabStop()
    End Sub
    ''' <summary>
    ''' Lists every department and filters on the first one. The sort returns to rb1 because a
    ''' filtered query has no ORDER BY. With no departments, both employee lists are just emptied.
    ''' </summary>
    Private Sub rbd2_Click(sender As Object, e As EventArgs) Handles rbd2.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpDebI = 1
        CompdataXmlSaveNormal()
        i2 = 0
        ListBox4.Items.Clear()
        For i = 0 To DepList.Count() - 1
            ListBox4.Items.Add(DepList(i2))
            i2 = i2 + 1
        Next
        ListBox4.Visible = True
        rb1.Checked = True
        If ListBox4.Items.Count - 1 = -1 Then
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
        Else
            valor1 = ListBox4.Items.Item(0)
            ListBox4.SelectedIndex = 0
            Call CreateSQL()
            Call GetEmpleados()
            ResetTabStop()
        End If
    End Sub
    ''' <summary>
    ''' Like rbd2 but for projects; entries equal to "&amp;SNP" are left out of the list.
    ''' </summary>
    Private Sub rbd3_Click(sender As Object, e As EventArgs) Handles rbd3.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpDebI = 2
        CompdataXmlSaveNormal()
        i2 = 0
        ListBox4.Items.Clear()
        For i = 0 To ProyList.Count() - 1
            If ProyList(i2) <> "&SNP" Then
                ListBox4.Items.Add(ProyList(i2))
            End If
            i2 = i2 + 1
        Next
        ListBox4.Visible = True
        rb1.Checked = True
        If ListBox4.Items.Count - 1 = -1 Then
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
        Else
            valor1 = ListBox4.Items.Item(0)
            ListBox4.SelectedIndex = 0
            Call CreateSQL()
            Call GetEmpleados()
            ResetTabStop()
        End If
    End Sub
    ''' <summary>
    ''' Like rbd2 but for categories; entries equal to "&amp;SNC" are left out.
    ''' </summary>
    Private Sub rbd4_Click(sender As Object, e As EventArgs) Handles rbd4.Click
        If FlagStart = True Then Exit Sub
        Compdata.ImpDebI = 3
        CompdataXmlSaveNormal()
        i2 = 0
        ListBox4.Items.Clear()
        For i = 0 To CatList.Count() - 1
            If CatList(i2) <> "&SNC" Then
                ListBox4.Items.Add(CatList(i2))
            End If
            i2 = i2 + 1
        Next
        ListBox4.Visible = True
        rb1.Checked = True
        If ListBox4.Items.Count - 1 = -1 Then
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
        Else
            valor1 = ListBox4.Items.Item(0)
            ListBox4.SelectedIndex = 0
            Call CreateSQL()
            Call GetEmpleados()
            ResetTabStop()
        End If
    End Sub
    ''' <summary>
    ''' Saves the one-stub-per-page option.
    ''' </summary>
    Private Sub ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click
        If ck1.Checked = True Then Compdata.ComproUnoSolo = True Else Compdata.ComproUnoSolo = False
        CompdataXmlSaveNormal()
    End Sub
    ''' <summary>
    ''' Saves whether employees without an email address are skipped silently.
    ''' </summary>
    Private Sub ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        If ck2.Checked = True Then Compdata.EmailTodosQT = True Else Compdata.EmailTodosQT = False
        CompdataXmlSaveNormal()
    End Sub
    ''' <summary>
    ''' Needs a start employee. ub3's text decides the mode; the two texts differ, so only one
    ''' branch runs. Check mode also needs CkConf rows and a first check number. valor5 is the
    ''' formatted date, valor6 the listed date and valor7 the first number. ProcessDialog is hidden
    ''' in Finally even if printing throws. answer = 111 ends the click. If valor7 has moved past
    ''' the box, for example from 1501 to 1504, the boxes become last used 1503 and next 1504.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        tbCodigoS.Text = ""
        If ListBox2.SelectedIndex < 0 Then
            MsgId = "Falta1erCod"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If ub3.Text = "Reset para Comprobantes" Then
            Call checkIfChequeConfigurationExist()
            If answer = 118 Then
                answer = 0
                MsgId = "FaltaConfCk"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            If mNumCk.Text = "" Then
                MsgId = "FaltaNoCk"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            valor5 = FormatFecha(mbFecha.Text)
            valor6 = ListBox1.Items.Item(ListBox1.SelectedIndex)
            valor7 = mNumCk.Text
            valor16 = valor5
            AnoInUse = aRight(valor16, 4)
            valor = "Mostrar PDF Cheques"
            FontDef = New System.Drawing.Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
            ProcessDialog.ShowProcess()
            Try
                CerrarSumatraYBorrarPDF()
                PrintCkLive()
            Finally
                ProcessDialog.HideProcess()
            End Try
            If answer = 111 Then
                Exit Sub
            End If
            If Val(valor7) > Val(mNumCk.Text) Then
                tbUCk.Text = valor7 - 1
                mNumCk.Text = valor7
            End If
        End If
        ' Stub mode needs ComprobanteConf rows and uses the stub font settings instead of the
        ' check ones.
        If ub3.Text = "Reset para Cheques" Then
            Call checkIfCompConfigurationExist()
            If answer = 118 Then
                answer = 0
                MsgId = "FaltaConfComp"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            valor5 = FormatFecha(mbFecha.Text)
            valor6 = ListBox1.Items.Item(ListBox1.SelectedIndex)
            valor = "Imprimir Comprobantes"
            valor16 = valor5
            AnoInUse = aRight(valor16, 4)
            FontDef = New System.Drawing.Font(Compdata.ComproFuentes, CSng(Compdata.ComproPitchs))
            ProcessDialog.ShowProcess()
            Try
                CerrarSumatraYBorrarPDF()
                PrintComprobanteLive()
            Finally
                ProcessDialog.HideProcess()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Blocked when Demo is "Of". Otherwise the configuration screen opens and this form is
    ''' disposed.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        If Demo = "Of" Then
            MsgId = "DejeEsoParaAim"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        MdiMain.LoadConfCheques()
        tbCodigoS.Text = ""
        Dispose()
    End Sub
    ''' <summary>
    ''' Switches between check and stub mode and saves the choice so Activated restores it.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        If ub3.Text = "Reset para Comprobantes" Then
            ResetToPrintComprobantes()
            Compdata.ImpCkOComp = True
            CompdataXmlSaveNormal()
        Else
            If ub3.Text = "Reset para Cheques" Then
                ResetToPrintCheques()
                Compdata.ImpCkOComp = False
                CompdataXmlSaveNormal()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects every employee by setting the start to the first name and the end to the last.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        tbCodigoS.Text = ""
        If ListBox2.Items.Count = 0 Then Exit Sub
        ListBox2.SelectedIndex = 0
        ListBox3.SelectedIndex = ListBox3.Items.Count - 1
        Call setCkCompList()
    End Sub
    ''' <summary>
    ''' Opens the email panel only when the stub configuration exists and both a start and an end
    ''' are selected. MsgId is set before the checks, so both jumps show that message. mbFecha.Text
    ''' holds only digits, and characters 1-2, 3-4 and 5-8 are joined with slashes for the default
    ''' message.
    ''' </summary>
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        Call checkIfCompConfigurationExist()
        If answer = 118 Then
            answer = 0
            MsgId = "FaltaConfComp"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        tbCodigoS.Text = ""
        MsgId = "DebeEscogerEEmail"
        If ListBox2.SelectedIndex = -1 Then GoTo sellerr
        If ListBox3.SelectedIndex = -1 Then GoTo sellerr
        tbEmailFrom.Text = SysDatos.sEmail
        ProgressBar1.Value = ProgressBar1.Minimum
        ProgressBar1.Visible = False
        MsgId = ""
        Panel5.Visible = True
        Panel5.BringToFront()
        cr = mbFecha.Text
        RichTextBox1.Text = "Pago de Nómina de " & Mid(cr, 1, 2) & "/" & Mid(cr, 3, 2) & "/" & Mid(cr, 5, 4)
        If tbEmailFrom.Text = "" Then tbEmailFrom.Focus() Else tbSubject.Focus()
        Exit Sub
sellerr:
        ErrMsgDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' vlr(0) to vlr(2) carry From, Subject and Body into SendEmails. A blank subject or body gets
    ''' default text. ListBox5 is emptied first, and whatever is in it afterwards opens Panel6
    ''' unless ck2 is checked. Panel6 is centred in the form: a width of 1002 and a panel of 364
    ''' give Left 319.
    ''' </summary>
    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        If FlagStart = True Then Exit Sub
        ReDim vlr(2)
        vlr(0) = tbEmailFrom.Text
        If vlr(0) = "" Then
            tbEmailFrom.Focus()
            Label17.Visible = True
            Exit Sub
        End If
        vlr(1) = tbSubject.Text
        If vlr(1) = "" Then
            vlr(1) = "Email de Nómina"
            tbSubject.Text = vlr(1)
        End If
        c = mbFecha.Text
        c = FormatFecha(c)
        vlr(2) = RichTextBox1.Text
        If vlr(2) = "" Then
            vlr(2) = "Le incluimos el Comprobante de la Nómina de " + c
            RichTextBox1.Text = vlr(2)
        End If
        ListBox5.Items.Clear()
        valor5 = FormatFecha(mbFecha.Text)
        valor6 = ListBox1.Items.Item(ListBox1.SelectedIndex)
        valor = "Imprimir Comprobantes"
        FormToPrint = "PrintComprobantes"
        valor16 = valor5
        AnoInUse = aRight(valor16, 4)
        FontDef = New System.Drawing.Font(Compdata.ComproFuentes, CSng(Compdata.ComproPitchs))
        SendEmails()
        Panel5.Visible = False
        If ck2.Checked = True Then Exit Sub
        If ListBox5.Items.Count = 0 Then Exit Sub
        Panel6.Left = (Me.Width - Panel6.Width) / 2
        Panel6.Top = (Me.Height - Panel6.Height) / 2
        Panel6.Visible = True
    End Sub
    ''' <summary>
    ''' Cancels the email panel and clears the subject, the message and the progress bar.
    ''' </summary>
    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        If FlagStart = True Then Exit Sub
        tbSubject.Text = ""
        RichTextBox1.Text = ""
        ProgressBar1.Value = ProgressBar1.Minimum
        ProgressBar1.Visible = False
        Panel5.Visible = False
    End Sub
    ''' <summary>
    ''' The parent is read before Dispose so that MostrarPantallaPrincipal can still be called on it
    ''' afterwards.
    ''' </summary>
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        Dim q As MdiMain = MdiParent
        Dispose()
        q.MostrarPantallaPrincipal()
    End Sub
    ''' <summary>
    ''' Extracts NoBorrar.pdf from ImpEsp.dll; answer = 255 means it is missing. PrintText takes its
    ''' text from b and its position from cux and cuy, so they are set before each call. Codes are
    ''' numbered from 1 starting at y 90, 24 apart, so the third one prints at 138.
    ''' </summary>
    Private Sub ub09_Click(sender As Object, e As EventArgs) Handles ub09.Click
        FileToOpen = "NoBorrar.pdf"
        UnzipFile(AppDir + "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir + "AimPr\" + FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        With Imprimir
            .InitializePDFControl()
            b = SysDatos.sNombrePat
            cux = 20 : cuy = 30
            .PrintText()
            b = "Fecha: " + Format(Today, "MM/dd/yyyy")
            cux = 20 : cuy = 40
            .PrintText()
            b = "CODIGOS DE EMPLEADOS SIN EMAIL"
            cux = 20 : cuy = 70
            .PrintText()
            b = "_________________________________________"
            cux = 20 : cuy = 75
            .PrintText()
            cuy = 90
            For i = 0 To ListBox5.Items.Count - 1
                b = (i + 1).ToString() & ". " & ListBox5.Items(i).ToString
                cux = 20
                .PrintText()
                cuy = cuy + 24
            Next
            .PrintNow()
        End With
    End Sub
    ''' <summary>
    ''' Closes the list of employees without email; the list itself is kept.
    ''' </summary>
    Private Sub ub10_Click(sender As Object, e As EventArgs) Handles ub10.Click
        Panel6.Visible = False
    End Sub

End Class
