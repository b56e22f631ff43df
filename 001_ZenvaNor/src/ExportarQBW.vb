Imports MySqlConnector
Imports nsoftware.InQB

''' <summary>
''' Exports one payroll date from the MariaDB Nominas table into the open QuickBooks company through
''' the InQB components. Clicking a date in ListBox1 confirms QuickBooks answers, loads its bank
''' accounts into ComboBox1 and restores the saved one. The Procesar button then runs
''' ProcesarInterfase, which checks the company name, any earlier export of the date, the employee
''' names and optionally the check numbers, creates the payroll accounts, writes one check per row
''' and posts a balancing journal entry. The steps share form fields (rd, FchTr, FchIn, Paso,
''' ctaBanco, Cname) and project-level values such as answer, c, f and the running totals, so they
''' must run in this order. Panel4 lists whatever blocks the run and lets the user print, resume or
''' cancel.
''' </summary>
Public Class ExportarQBW
    ''' <summary>
    ''' Read once when the form is created; every query opens and closes its own connection with it.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' One reader shared by every method; each closes it before the next query assigns a new one,
    ''' so no two queries may be open at once.
    ''' </summary>
    Dim rd As MySqlDataReader
    Dim Flg0 As Boolean
    Dim Flg1 As Boolean
    Dim Flg2 As Boolean
    Dim Flg3 As Boolean
    ''' <summary>
    ''' QuickBooks company name from the latest Company1.Get; SalvarNombre stores this value when
    ''' the user accepts a new company.
    ''' </summary>
    Dim Cname As String
    ''' <summary>
    ''' Bank account read from SysData by CheckCuentaEnSysDat or chosen in ComboBox1; every check
    ''' is drawn on this value, and it is written back to SysData after an export.
    ''' </summary>
    Dim ctaBanco As String
    ''' <summary>
    ''' Set while ListBox1_Click is busy, so a second click during the QuickBooks calls returns at
    ''' once.
    ''' </summary>
    Dim Flagx As Boolean
    ''' <summary>
    ''' Carries progress between runs of ProcesarInterfase: 33 means the check-number scan found no
    ''' duplicates, and 44 means the user pressed Usar, so the next run jumps straight to account
    ''' setup and check writing; ub3 and the end of each run set it back to 0.
    ''' </summary>
    Dim Paso As SByte
    Dim Nn As String
    Dim Ni As String
    Dim Np As String
    Dim Nm As String
    Dim v As String
    ''' <summary>
    ''' Payroll date of the clicked list entry, as FechaInvertE returns it. SalvarLosCheques
    ''' replaces it with a typed posting date when one is given.
    ''' </summary>
    Dim FchTr As String
    ''' <summary>
    ''' Copy of the payroll date taken before any override. It is used to select the Nominas rows,
    ''' so a typed posting date never changes which rows are read.
    ''' </summary>
    Dim FchIn As String
    ''' <summary>
    ''' Row count for the run; SalvarLosCheques sizes the progress bar with it.
    ''' </summary>
    Dim TotCk As Integer
    Dim Flag3 As Boolean
    Dim Valw As Integer
    Dim ct As Decimal
    '=====================================================================
    Public lstcont As New List(Of String)
    '=====================================================================
    Private Sub _HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
        ' ReSize1 is created disabled in the designer and is switched on only once the window
        ' handle exists.
        Me.ReSize1.Enabled = True
    End Sub
    Private Sub _Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' FlagStart stays True while focus and title are set, so handlers that test it
        ' (mbFecImp_Validated, rb1, rb2) do nothing during activation.
        FlagStart = True
        UseForm = "ExportQBWPT"
        ListBox1.Focus()
        Me.Cursor = Cursors.Default
        Me.Focus()
        Me.Text = SysDatos.sNombrePat
        FlagStart = False
    End Sub
    Private Sub ExportQBWPT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.ListBox1.Left = 8
        Me.ListBox1.Top = Me.Label38.Top + 10
        Me.Panel4.Left = 270
        Me.Panel4.Top = 30
        'Verificar cuál Programa utilizar para Exportar
        If Compdata.ExpQoP = 0 Then
            ' A stored 0 means no export program has been chosen yet, so QuickBooks (1) is set and
            ' saved at once.
            Compdata.ExpQoP = 1
            CompdataXmlSaveNormal()
            rb1.Checked = True
        Else
            If Compdata.ExpQoP = 1 Then rb1.Checked = True
            If Compdata.ExpQoP = 2 Then rb2.Checked = True
        End If
        '-------------------------------------------------Para la Interfase de Nóminas
        ShowFechas()
        ' The combo shows this placeholder until a bank account is restored or chosen; ub1_Click
        ' refuses to run while it is showing.
        Me.ComboBox1.Text = "Ninguna Escogida aún"
        ' c holds today as MMddyyyy, so Substring(4, 4) takes the last four characters, the year,
        ' for AnoInUse.
        c = Format(Today, "MMddyyyy")
        AnoInUse = c.Substring(4, 4)
    End Sub
    ''' <summary>
    ''' Runs on every click in the date list. It checks that QuickBooks answers, loads its bank
    ''' accounts into ComboBox1, then restores the account saved in SysData. Flagx is cleared at the
    ''' end on every path, including the jump taken when QuickBooks does not answer.
    ''' </summary>
    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        Dim i As Integer
        Me.Label8.Text = "Datos del Proceso"
        If Flagx = True Then Exit Sub
        'Si no hay una Compañía Activa en Quickbooks, no permitir que escoja una fecha
        'Que el sistema pregunte sí hay una compañía activa. Si no hay, no puede continuar'===========================================
        Me.Cursor = Cursors.WaitCursor
        'Entrar la Variable de la Nómina 
        FchTr = FechaInvertE(ListBox1.SelectedItem)
        '--------------------------------------------------------------------
        '--------------------------------------------------------------------
        Try
            ' Company1.Get throws when no company can be read from QuickBooks; the Catch shows
            ' QBWAbrirsePrimero and jumps to the end, so no bank accounts are loaded.
            Company1.Get()
            Cname = UCase(Company1.CompanyName)
            c = Cname
        Catch
            ComboBox1.Text = "Ninguna Escogida aún"
            MsgId = "QBWAbrirsePrimero"     'Modified 09-06-2018
            ErrMsgDialog.ShowDialog()        'Modified 09-26-2018
            GoTo finLB1
        End Try
        'Buscar si en Quickbooks hay cuentas de Banco ----------------------------------
        answer = 0
        ' SearchBankAccounts sets answer to 6 when the search fails or finds no bank account, and
        ' the click stops there with the cursor restored.
        SearchBankAccounts()
        If answer = 6 Or answer = 255 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Flagx = True
        ' Fills ctaBanco and the combo text from SysData only after QuickBooks has answered with
        ' at least one bank account.
        CheckCuentaEnSysDat()
        Company1.Get()                      'Modified 08-17-2020  
        ' Cname keeps the name in its original case here; VerificarMismaCompania reads it again
        ' and upper-cases it before anything is stored.
        Cname = Company1.CompanyName        'Modified 08-17-2020
finLB1:
        i = 22
        Me.Cursor = Cursors.Default
        Flagx = False
    End Sub
    ''' <summary>
    ''' Reads the first SysData row. A non-null CuentaBco becomes both ctaBanco and the combo text;
    ''' otherwise the placeholder is shown and ctaBanco keeps its previous value. Errors show the
    ''' message and set answer to 255.
    ''' </summary>
    Private Sub CheckCuentaEnSysDat()
        'Coger las Nóminas Ordenadas por Fecha
        Dim ConnN As New MySqlConnection(ConnString)
        Try
            sql = "SELECT * FROM SysData"
            Dim comm As MySqlCommand = ConnN.CreateCommand
            ConnN.Open()
            comm.CommandText = sql
            rd = comm.ExecuteReader
            ' Only the first row is read; with no row at all, reading CuentaBco throws and the
            ' Catch handles it.
            rd.Read()
            If IsDBNull(rd("CuentaBco")) = False Then
                ctaBanco = rd("CuentaBco")
                Me.ComboBox1.Text = ctaBanco
            Else
                Me.ComboBox1.Text = "Ninguna Escogida aún"
            End If
            rd.Close()
            ConnN.Close()
        Catch ex As Exception
            If rd IsNot Nothing Then rd.Close()
            ConnN.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Fills ListBox1 with each distinct payroll date, newest first, converted by FechaInvertBackE
    ''' for display. ListBox1_Click turns the chosen text back with FechaInvertE.
    ''' </summary>
    Private Sub ShowFechas()
        ListBox1.Items.Clear()
        'Coger las Fechas
        Try
            sql = "SELECT DISTINCT FechaNm FROM Nominas ORDER BY FechaNm DESC"
            Dim ConnN As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = ConnN.CreateCommand
            ConnN.Open()
            comm.CommandText = sql
            rd = comm.ExecuteReader
            While rd.Read()
                c = rd("FechaNm")
                f = FechaInvertBackE(c)
                ListBox1.Items.Add(f)            'Now add them to the listbox
            End While
            rd.Close()
            ConnN.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Asks QuickBooks for all accounts and adds the name of each bank-type account to ComboBox1.
    ''' answer becomes 6 when none are found or the search throws, and ListBox1_Click stops on that
    ''' value.
    ''' </summary>
    Private Sub SearchBankAccounts()
        Try
            Objsearch1.Reset()
            Objsearch1.QueryType = ObjsearchQueryTypes.qbAccountQuery
            Objsearch1.Search()
            ComboBox1.Items.Clear()
            For i As Integer = 0 To Objsearch1.Results.Count - 1
                Account1.Reset()
                ' Each search result is loaded into Account1 through its response aggregate, so
                ' AccountType and AccountName can be read without another request.
                Account1.QBResponseAggregate = Objsearch1.Results(i).Aggregate
                If Account1.AccountType = AccountTypeTypes.atBank Then ComboBox1.Items.Add(Account1.AccountName)
            Next
            If ComboBox1.Items.Count < 1 Then
                MsgId = "QBWNoHayCuentaBanco"   'Modified 09-06-2018
                ErrMsgDialog.ShowDialog()        'Modified 09-06-2018
                answer = 6
            End If
        Catch
            ComboBox1.Text = "Ninguna Escogida aún"
            MsgId = "QBWAbrirsePrimero"       'Modified 09-06-2018
            ErrMsgDialog.ShowDialog()        'Modified 09-06-2018
            answer = 6
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Saves the chosen bank account to SysData as soon as the selection changes. The UPDATE has no
    ''' WHERE clause, so every SysData row gets the new CuentaBco; ctaBanco takes the same value.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim ConnN As New MySqlConnection(ConnString)
        Try
            Dim comm As MySqlCommand = ConnN.CreateCommand
            ctaBanco = Me.ComboBox1.SelectedItem.ToString
            sql = "UPDATE SysData SET CuentaBco=@cuenta"
            ConnN.Open()
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@cuenta", Me.ComboBox1.SelectedItem.ToString)
            comm.ExecuteNonQuery()
            ConnN.Close()
        Catch ex As Exception
            ConnN.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to its ready state: empties the progress bar, re-enables Procesar and
    ''' clears answer so the next step starts from 0.
    ''' </summary>
    Private Sub ResetToNormal()
        Me.ProgressBar1.Value = 0
        Me.ub1.Enabled = True
        answer = 0
    End Sub
    ''' <summary>
    ''' Runs one export in a fixed order: company check, already-exported check, employee names,
    ''' optional check-number scan, account creation, checks, journal entry, then saving the date
    ''' and bank account. A step that cancels either exits or jumps to saltito1, which resets the
    ''' InQB components and the button. When Paso is 44 the user has already accepted duplicate
    ''' check numbers, so everything before Salta is skipped.
    ''' </summary>
    Private Sub ProcesarInterfase()
        If Paso = 44 Then GoTo Salta
        'Desactivar El Botón
        Me.ub1.Enabled = False                              'Modified 09-27-2018
        Me.Label8.Text = "Verificando que sea la misma compañía en Quickbooks"
        Me.ProgressBar1.Value = 5
        Me.Refresh()
        ' VerificarMismaCompania sets answer to 7 when QuickBooks is closed or the user declines a
        ' different company.
        VerificarMismaCompania()                            'Modified 09-27-2018
        If answer = 7 Then
            'Activar El Botón
            ResetToNormal()                                 'Modified 09-27-2018
            Me.Label8.Text = "Datos del Proceso"
            Exit Sub
        End If
        'Revisar si la nómina ya se trasladó ayer, y preguntar si desea trasladarla de nuevo
        'Revisar en la Fecha de la Nómina
        Try
            ' Scans every OtraInfo row for an export date equal to the one about to be exported. A
            ' match shows FechaYaTrasladada; if answer is then 0 the run jumps to cleanup,
            ' otherwise the scan stops and the export goes on.
            sql = "SELECT * FROM OtraInfo"
            Dim ConnN As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = ConnN.CreateCommand
            ConnN.Open()
            comm.CommandText = sql
            rd = comm.ExecuteReader
            Do While rd.Read()
                If IsDBNull(rd("FechaTrasla")) = False Then
                    If rd("FechaTrasla") = FchTr Then
                        MsgId = "FechaYaTrasladada"
                        ErrMsgDialog.ShowDialog()
                        If answer = 0 Then
                            rd.Close()
                            ConnN.Close()
                            GoTo saltito1
                        End If
                        Exit Do
                    End If
                End If
            Loop
            rd.Close()
            ConnN.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ResetToNormal()
            answer = 255
            Exit Sub
        End Try
        'Verificar que existan los Nombres File#:Listname
        '==================================================================================================================33
        FchIn = FchTr
        ' FchIn was taken from FchTr just before this step, ahead of any date override, so every
        ' later Nominas query uses the payroll date.
        Me.Label8.Text = "Verificando que existan los Nombres de los Empleados"
        Me.ProgressBar1.Value = 15
        Me.Refresh()
        ' answer 7 means some employee name is missing in QuickBooks, and the panel listing those
        ' names is already showing.
        VerificarExistanEmp()                               'Modified 09-26-2018
        If answer = 7 Then GoTo saltito1
        ' With ck1 the check numbers are compared against QuickBooks, unless ck2 is also checked;
        ' in that case every check gets "To Print" and the scan is skipped.
        If ck1.Checked Then
            If ck2.Checked Then GoTo Salta
            Me.Label8.Text = "Verificando que no se dupliquen los números de cheques"
            Me.Refresh()
            VerificarNumerosCheques()                       'Modified 09-26-2018
            ' VerificarNumerosCheques sets Paso to 33 only when it finds no duplicate. Otherwise
            ' Panel4 is showing and the run waits, with Procesar still disabled, until Usar or
            ' Cancelar is pressed.
            If Paso <> 33 Then Exit Sub
        End If
Salta:
        Me.Label8.Text = "Verificando que existan las cuentas de Salarios, Deducciones y Otros"
        ' Creates the payroll accounts before the checks and journal lines refer to them by name.
        VerifyAndSetAccounts()
        Me.Label8.Text = "Salvando los Cheques"
        Me.ProgressBar1.Value = 30
        Me.Refresh()
        ' answer 6 or 255 means a check failed to post; the journal entry and the saved date are
        ' then skipped.
        SalvarLosCheques()                                  'Modified 09-26-2018
        If answer = 6 Or answer = 255 Then GoTo saltito1
        Me.Label8.Text = "Asentando el Ajuste de Jornal"
        ' The journal entry reads the totals SalvarLosCheques accumulated, so it must run right
        ' after it.
        EntradaDeJornal()
        'Salvar La Fecha en la Base de Datos
        Try
            ' Records FchIn, the payroll date, as exported even when a posting date was typed,
            ' and it is what the already-exported check compares against on the next run.
            sql = "INSERT INTO OtraInfo (FechaTrasla) VALUES(@fecha)"
            Dim connN As New MySqlConnection(ConnString)
            Dim comm1 As MySqlCommand = connN.CreateCommand
            connN.Open()
            comm1.CommandText = sql
            comm1.Parameters.AddWithValue("@fecha", FchIn)
            comm1.ExecuteNonQuery()
            connN.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        'Salvar La Cuenta de Banco Original en la Base de Datos
        Try
            ' Writes ctaBanco, the value CheckCuentaEnSysDat loaded when the date was clicked or
            ' the account chosen since in ComboBox1, back to SysData.
            sql = "UPDATE SysData SET CuentaBco=@cuenta"
            Dim connN As New MySqlConnection(ConnString)
            Dim comm1 As MySqlCommand = connN.CreateCommand
            connN.Open()
            comm1.CommandText = sql
            comm1.Parameters.AddWithValue("@cuenta", ctaBanco)
            comm1.ExecuteNonQuery()
            connN.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        ' Cleared so the status label below reports that the process finished.
        answer = 0
saltito1:
        ' Cleanup reached both on success and by every cancel that jumps here. Employee1 is
        ' disposed, which is why VerificarExistanEmp wraps its Reset in a Try.
        Paso = 0
        Check1.Reset()
        Objsearch1.Reset()
        Employee1.Dispose()
        Qbobject1.Reset()
        Account1.Reset()
        ' A step that cancelled with 7 has already written its own status text, so that text is
        ' kept.
        If answer <> 7 Then Me.Label8.Text = "Proceso Terminado"
        Me.ProgressBar1.Value = 0
        'Activar El Botón
        ResetToNormal()                                     'Modified 09-27-2018
    End Sub
    ''' <summary>
    ''' Compares the open QuickBooks company with the name saved in OtraInfo and leaves answer at 7
    ''' to cancel. When QuickBooks cannot be read the run cancels. When no name is saved yet, or the
    ''' names differ, a dialog asks; a reply of 1 saves the current name through SalvarNombre and
    ''' lets the run continue.
    ''' </summary>
    Private Sub VerificarMismaCompania()
        answer = 0
        Try
            Company1.Get()
            ' Upper-cased here because SalvarNombre stores this same variable, so a saved name is
            ' always compared in the form it was saved.
            Cname = UCase(Company1.CompanyName)
            c = Cname
        Catch
            Me.ComboBox1.Items.Clear()              'Modified 09-06-2018
            Me.ComboBox1.Text = ""                  'Modified 09-06-2018
            'Activar El Botón
            ResetToNormal()                         'Modified 09-06-2018
            Me.Label8.Text = "Proceso Cancelado"    'Modified 09-06-2018
            Flagx = False                           'Modified 09-06-2018
            MsgId = "QBWAbrirsePrimero"     'Modified 09-06-2018
            ErrMsgDialog.ShowDialog()        'Modified 09-06-2018
            answer = 7
            Exit Sub
        End Try
        ' Only a start value; a successful read below replaces f with the stored NombreComp.
        f = UCase(SysDatos.sNombrePat)
        sql = "SELECT * FROM OtraInfo"
        Dim conn As New MySqlConnection(ConnString)
        Dim comm As MySqlCommand = conn.CreateCommand
        comm.CommandText = sql
        conn.Open()
        rd = AbrirLector(comm)
        Try
            ' Rows are read in turn until one holds the current name. When there is no row, or the
            ' first NombreComp is null, the read throws and the Catch treats it as no company saved
            ' yet.
            rd.Read()
            f = rd("NombreComp")
            Do While f <> c AndAlso rd.Read()
                If IsDBNull(rd("NombreComp")) = False Then f = rd("NombreComp")
            Loop
            rd.Close()
            conn.Close()
        Catch ex As Exception
            rd.Close()
            conn.Close()

            MsgId = "ExpNoNingunaAntes"         'Modified 10-23-2018
            ErrMsgDialog.ShowDialog()           'Modified 10-23-2018
            If answer = 1 Then
                SalvarNombre()
                Exit Sub
            Else
                answer = 7
                Exit Sub
            End If
        End Try
        ' Any difference between the stored name and c opens ExpNoLaMismaComp. Accepting saves c's
        ' source, Cname, as a new row; declining cancels with 7.
        If f <> c Then
            MsgId = "ExpNoLaMismaComp"      'Modified 09-06-2018
            ErrMsgDialog.ShowDialog()       'Modified 09-06-2018
            If answer = 1 Then
                SalvarNombre()
                Exit Sub
            Else
                answer = 7
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Inserts Cname as a new OtraInfo row holding only NombreComp; an insert error shows the
    ''' message and sets answer to 7.
    ''' </summary>
    Private Sub SalvarNombre()
        Dim conn2 As New MySqlConnection(ConnString)
        Try
            sql = "INSERT INTO OtraInfo (NombreComp) VALUES (@nombre)"
            Dim comm2 As MySqlCommand = conn2.CreateCommand
            conn2.Open()
            comm2.CommandText = sql
            comm2.Parameters.AddWithValue("@nombre", Cname)
            comm2.ExecuteNonQuery()
            conn2.Close()
        Catch ex As Exception
            conn2.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 7
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Builds the run's employee names, then removes each one found first among QuickBooks other
    ''' names and then in the name query; whatever is left is missing from QuickBooks. Leftovers go
    ''' to ListBox2 on Panel4 with answer 7, so ProcesarInterfase cancels; an empty list sets answer
    ''' to 0.
    ''' </summary>
    Private Sub VerificarExistanEmp()
        Try
            ' ProcesarInterfase disposes Employee1 at the end of every run, so this Reset sits in
            ' an empty Try that ignores any error it raises.
            Employee1.Reset()
        Catch
        End Try
        ListBox2.Items.Clear()
        lstcont.Clear()
        valor1 = ComboBox1.SelectedItem
        'Coger las Nóminas Ordenadas por Fecha
        sql = "SELECT * FROM Nominas WHERE FechaNm=@fecha ORDER BY FechaNm DESC"
        Dim ConnN As New MySqlConnection(ConnString)
        Dim comm As MySqlCommand = ConnN.CreateCommand
        ConnN.Open()
        comm.CommandText = sql
        comm.Parameters.AddWithValue("@fecha", FchIn)
        rd = comm.ExecuteReader
        Try
            While rd.Read()
                Nn = rd("Nombre")                        'Field 3
                Ni = rd("Inicial")                          'Field 4
                Np = rd("ApellidoPat")               'Field 5  
                Nm = rd("ApellidoMat")
                ' ParseNombrePropio joins the four name parts; SalvarLosCheques makes the same
                ' call for the check payee, so a name that passes here is the name written on the
                ' check.
                b = ParseNombrePropio(Nn, Ni, Np, Nm)
                lstcont.Add(b)  'Modified 11-01-2018
            End While
            rd.Close()
            ConnN.Close()
        Catch ex As Exception
            rd.Close()
            ConnN.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 7
            Exit Sub
        End Try
        Me.ProgressBar1.Value = 20
        Try
            ' Search errors are swallowed, so a failed search leaves every name in lstcont and
            ' they all show as missing.
            Objsearch1.Reset()
            Objsearch1.QueryType = ObjsearchQueryTypes.qbOtherNameQuery
            Objsearch1.SpecialQueryType = "OtherName"
            Objsearch1.Search()
Retornito:  'Modified 11-01-2018
            ' Removing from lstcont inside For Each invalidates the enumerator, so after each
            ' removal the code jumps back and starts the walk over. Each pass removes one name,
            ' and the walk ends when a full pass finds no match.
            For Each Str5 As String In lstcont
                For i As Integer = 0 To Objsearch1.Results.Count - 1
                    Qbobject1.QBResponseAggregate = Objsearch1.Results(i).Aggregate
                    If UCase(Str5) = UCase(Qbobject1.GetProperty("Name")) Then
                        lstcont.Remove(Str5)
                        GoTo Retornito
                    End If
                Next
            Next
        Catch
        End Try
        Me.ProgressBar1.Value = 25
        Try
            Objsearch1.Reset()
            ' The second search runs against the names still left after the other-name pass.
            Objsearch1.QueryType = ObjsearchQueryTypes.qbNameQuery
            Objsearch1.SpecialQueryType = "Names"
            Objsearch1.Search()
Retornito2:  'Modified 11-01-2018
            For Each Str5 As String In lstcont
                For i As Integer = 0 To Objsearch1.Results.Count - 1
                    Qbobject1.QBResponseAggregate = Objsearch1.Results(i).Aggregate
                    If UCase(Str5) = UCase(Qbobject1.GetProperty("Name")) Then
                        lstcont.Remove(Str5)
                        GoTo Retornito2
                    End If
                Next
            Next
        Catch
        End Try
        ' Count - 1 > -1 is the same test as Count > 0.
        If lstcont.Count - 1 > -1 Then
            For Each Str6 As String In lstcont
                ListBox2.Items.Add(Str6)
            Next
            ' The captions Imprimir and Cerrar make ub2 print the missing-name list instead of
            ' resuming the export.
            Me.ub2.Text = "Imprimir"
            Me.ub3.Text = "Cerrar"
            Me.Panel4.Visible = True
            Me.Panel4.BringToFront()
            answer = 7
            Me.ProgressBar1.Value = 0
            Me.Label8.Text = "Proceso Cancelado"
        Else
            answer = 0
        End If
    End Sub
    ''' <summary>
    ''' Reads every check in QuickBooks, then for each row of the run with a stored check number
    ''' looks for a check with that RefNumber; each hit goes to ListBox2. The work grows as rows
    ''' times checks. No hits sets Paso to 33; any hit shows Panel4 with Usar and Cancelar.
    ''' </summary>
    Private Sub VerificarNumerosCheques()
        Objsearch1.Reset()
        Objsearch1.QueryType = ObjsearchQueryTypes.qbCheckQuery
        Objsearch1.Search()
        Check1.Reset()
        ListBox2.Items.Clear()
        '------------------------------------------------------------Coger las Nóminas Ordenadas por Fecha
        sql = "SELECT * FROM Nominas WHERE FechaNm=@fecha ORDER BY FechaNm DESC" 'Modified 09-06-2018-----Modified 12-07-2020
        Dim ConnN As New MySqlConnection(ConnString)
        Dim comm2 As MySqlCommand = ConnN.CreateCommand
        comm2.CommandText = sql
        comm2.Parameters.AddWithValue("@fecha", FchIn)
        ConnN.Open()
        rd = comm2.ExecuteReader
        Try
            Do While rd.Read()
                Nn = rd("NumeroCheque")          'Field 14
                ' Rows without a stored number are skipped, because SalvarLosCheques gives them a
                ' new number or "To Print".
                If Nn = "" Then GoTo Sigui1
                Label1.Visible = True
                Label9.Visible = True
                ' Counts only rows with numbers; SalvarLosCheques overwrites TotCk with a full row
                ' count before using it.
                TotCk += 1
                For i As Integer = 0 To Objsearch1.Results.Count - 1
                    Check1.QBResponseAggregate = Objsearch1.Results(i).Aggregate
                    ' Label9 shows each QuickBooks number as it is compared, and Panel2.Refresh
                    ' repaints it while the loop runs.
                    Label9.Text = Check1.RefNumber
                    Panel2.Refresh()
                    If Nn = Check1.RefNumber Then
                        ListBox2.Items.Add(Nn)
                        ' Stops at the first match, so a row's number is listed at most once.
                        Exit For
                    End If
                Next
Sigui1:
            Loop
            Label1.Visible = False
            Label9.Visible = False
            rd.Close()
            ConnN.Close()
        Catch ex As Exception
            rd.Close()
            ConnN.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 7
            Exit Sub
        End Try
        If ListBox2.Items.Count - 1 > -1 Then
            Me.Label25.Text = "Los siguientes números de cheques ya aparecen en Quickbooks" & vbCr & vbCr &
                "Si continúa, los mismos se utilizarán nuevamente." & vbCr & vbCr &
                "Presione 'Usar' para continuar o puede Cancelar"
            ' With these captions ub2 resumes the export with Paso 44 and ub3 cancels it.
            Me.ub2.Text = "Usar"
            Me.ub3.Text = "Cancelar"
            Me.Panel4.Visible = True
            Me.Panel4.BringToFront()
        Else
            Paso = 33
        End If
    End Sub
    ''' <summary>
    ''' Adds the twelve liability and four expense accounts that the checks and journal entry name.
    ''' On Error Resume Next skips any Add that throws, so the next name is still tried and the
    ''' method never reports a failure.
    ''' </summary>
    Private Sub VerifyAndSetAccounts()
        On Error GoTo DaleNoMás
        Account1.Reset()
        ' These names must match the AccountName strings used in SalvarLosCheques and
        ' EntradaDeJornal character for character.
        Account1.AccountName = "Ahorra y Dup tu Dinero"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Cubierta Salud Patronal"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Donativos Por Empleados"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Planes Cualificados"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Planes No Cualificados"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Deducciones Adicionales"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Deducciones Fijas"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Seguro Choferil a Pagar"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Seguro Incapacidad a Pagar"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Income Tax retenido a Pagar"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Seguro Social a Pagar"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Sueldos por Pagar"
        Account1.AccountType = AccountTypeTypes.atOtherCurrentLiability
        Account1.Add()
        Account1.AccountName = "Gastos Reembolsables"
        Account1.AccountType = AccountTypeTypes.atExpense
        Account1.Add()
        Account1.AccountName = "Otros Pagos Tributables"
        Account1.AccountType = AccountTypeTypes.atExpense
        Account1.Add()
        Account1.AccountName = "Otros Pagos NO Tributables"
        Account1.AccountType = AccountTypeTypes.atExpense
        Account1.Add()
        Account1.AccountName = "Salarios y Sueldos"
        Account1.AccountType = AccountTypeTypes.atExpense
        Account1.Add()
        Exit Sub
DaleNoMás:
        Resume Next
    End Sub

    ''' <summary>
    ''' Posts one QuickBooks check per Nominas row of the payroll date and adds each row's amounts
    ''' to the run totals EntradaDeJornal reads next. Any exception stops the loop; checks already
    ''' posted stay in QuickBooks, and answer becomes 6 or 255.
    ''' </summary>
    Private Sub SalvarLosCheques()
        Dim a As Integer
        Dim Flag3 As Boolean
        ' The account search runs once up front, so each row can find Sueldos por Pagar without a
        ' new request.
        Me.Objsearch1.Reset()
        Me.Objsearch1.QueryType = ObjsearchQueryTypes.qbAccountQuery
        Me.Objsearch1.Search()

        ' Sets the starting check number; blank or 0 gives 1. Example: 1050 goes to the first row
        ' without a stored number and 1051 to the next.
        valz = Val(tbCheckNo.Text)
        If valz = 0 Then valz = 1
        '----------------------------------------------Completar la Fecha de Procesar
        If Val(Mid(mbFecImp.Text, 1, 2)) > 0 Then
            c = FormatFecha(mbFecImp.Text)
            FchTr = FechaInvertE(c)
        End If
        ' f is the display form of the posting date, used for the check date and memo.
        f = FechaInvertBackE(FchTr)
        'Cantidad de Cheques procesados
        sql = "SELECT COUNT(*) AS Cnt FROM Nominas WHERE FechaNm=@fecha"
        Dim Connz As New MySqlConnection(ConnString)
        Dim Commz As MySqlCommand = Connz.CreateCommand
        Commz.CommandText = sql
        Commz.Parameters.AddWithValue("@fecha", FchIn)
        Connz.Open()
        rd = Commz.ExecuteReader
        rd.Read()
        TotCk = rd("Cnt")
        rd.Close()
        Connz.Close()
        ' Allows one step per row plus room for the journal entry. Starting from 30 with 12 rows,
        ' the maximum becomes 52.
        Me.ProgressBar1.Maximum = Me.ProgressBar1.Value + TotCk + 10
        Me.ProgressBar1.Step = 1

        ' Run totals are cleared once before the loop; ClearTotales and ClearValcal clear the
        ' per-row values at the start of each row.
        ClearTTotales()
        ClearValcalT()
        sql = "SELECT * FROM Nominas WHERE FechaNm=@fecha ORDER BY FechaNm DESC"
        ' Connz was closed after the count, so the same connection is reopened with a new command.
        Commz = Connz.CreateCommand
        Connz.Open()
        Commz.CommandText = sql
        Commz.Parameters.AddWithValue("@fecha", FchIn)
        rd = Commz.ExecuteReader
        Flag3 = False
        Try
            While rd.Read()
                'Verificar si tiene Número de Cheque -------------------
                '-------------------------------------------------------------------------------------
                ClearTotales()
                ClearValcal()
                Dim valor3 As String = Trim(rd("NumeroCheque"))   'Fld 14
                ' With ck3, only rows holding a stored check number are exported. The others jump
                ' past the Add, still advance the progress bar and stay out of the totals.
                If ck3.Checked = True And valor3 = "" Then GoTo SigueCk1
                'Copiar la Parte donde se hace el Cheque
                TPagos = Val(rd("TotalSalario")) + Val(rd("SueldosSem")) + Val(rd("SueldoBSem")) +
                    Val(rd("SueldoQui")) + Val(rd("SueldoMen")) + Val(rd("Comisiones")) +
                    Val(rd("Propinas")) + Val(rd("Vacaciones")) + Val(rd("Enfermedad")) +
                    Val(rd("BonoNavidad"))
                ' TPagos adds every wage field of the row; Val turns an empty or non-numeric field
                ' into 0.
                TTPagos += TPagos

                valCal1 = Val(rd("PagoTrib1")) + Val(rd("PagoTrib2")) + Val(rd("PagoTrib3"))
                ValCalT1 = ValCalT1 + valCal1
                '-----------------------------------------------------------------------------
                '-----------------------------------------------------------------------------
                TPagNoTri = Val(rd("PagoNoTrib1")) + Val(rd("PagoNoTrib2"))
                TTPagNoTri = TTPagNoTri + TPagNoTri
                '-----------------------------------------------------------------------------
                '-----------------------------------------------------------------------------
                valCal5 = Val(rd("GastosReemb"))    'Modified 10-28-2018  este estaba en el Crédito antes
                ValCalT5 = ValCalT5 + valCal5
                '-----------------------------------------------------------------------------
                '-----------------------------------------------------------------------------
                TSegSocR = Val(rd("DedSegSoc")) + Val(rd("DedMedicare"))
                TTSegSocR += TSegSocR
                '------------------------------------------------------------------------------
                '------------------------------------------------------------------------------
                TIncTax = Val(rd("DedIncTax"))              'Still in 2018
                TTIncTax += TIncTax
                ' --------------------------------------------------------------------------------
                ' --------------------------------------------------------------------------------
                TIncapR = Val(rd("DedIncapac"))
                TTIncapR += TIncapR
                ' --------------------------------------------------------------------------------
                ' --------------------------------------------------------------------------------
                TSChofR = Val(rd("DedSegChof"))
                TTSChofR += TSChofR
                ' --------------------------------------------------------------------------------
                ' --------------------------------------------------------------------------------
                TAdici1 = Val(rd("DedAdic1")) + Val(rd("DedAdic2")) + Val(rd("DedAdic3")) +
                            Val(rd("Prestamo1")) + Val(rd("Prestamo2"))
                TTAdici1 += TAdici1
                '--------------------------------------------------------------------------------
                '--------------------------------------------------------------------------------
                TDedFi1 = Val(rd("DedFija1")) + Val(rd("DedFija2")) + Val(rd("DedFija3"))
                TTDedFi1 += TDedFi1
                '------------------------------------------------------------------------------
                '------------------------------------------------------------------------------
                TPlanCua = Val(rd("DPlanCual1")) + Val(rd("DPlanCual2"))
                TTPlanCua += TPlanCua
                '------------------------------------------------------------------------------
                '------------------------------------------------------------------------------
                TPlNoCT = Val(rd("DPlanNoCua"))
                TTPlNoCT += TPlNoCT
                '------------------------------------------------------------------------------
                valCal2 = Val(rd("AhorraDupDin"))
                ValCalT2 = ValCalT2 + valCal2
                '------------------------------------------------------------------------------
                valCal3 = Val(rd("CubSaludPat"))
                ValCalT3 = ValCalT3 + valCal3
                '------------------------------------------------------------------------------
                valCal4 = Val(rd("Donativos"))
                ValCalT4 = ValCalT4 + valCal4
                '------------------------------------------------------------------------------
                TNetoNom = (TPagos + valCal1 + TPagNoTri +
                            valCal5) -
                            (TSegSocR +
                            TIncTax + TIncapR +
                            TSChofR +
                            TAdici1 +
                            TDedFi1 + TPlanCua +
                            TPlNoCT + valCal2 +
                            valCal3 + valCal4)
                ' TNetoNom is gross pay (wages, taxable and non-taxable other pay, reimbursements)
                ' minus every withholding and deduction. Example: 800 + 50 + 0 + 20 = 870, less
                ' 61.20 social security, 40 income tax and 5 disability, gives 763.80, the check
                ' amount.
                TTNetoNom += TNetoNom
                ' ----------------------------------------------------------------------------------
                'Entrar la Transacción de Cheque ----------------------------------------------------
                ' ----------------------------------------------------------------------------------
                Account1.Reset()
                ' The loop leaves Account1 on the matching account, but the expense line below
                ' names the account through b, in upper case.
                b = UCase("Sueldos por Pagar")
                For i As Integer = 0 To Objsearch1.Results.Count - 1
                    Account1.QBResponseAggregate = Objsearch1.Results(i).Aggregate
                    If UCase(Account1.AccountName) = b Then Exit For
                Next
                a = 150

                '------------------------------------------------------------------------------
                '------------------------------------------------------------------------------
                Nn = rd("Nombre")        'Field 3
                Ni = rd("Inicial")         'Field 4
                Np = rd("ApellidoPat")    'Field 5
                Nm = rd("ApellidoMat")
                Nn = ParseNombrePropio(Nn, Ni, Np, Nm)
                Check1.Reset()
                Check1.PayeeName = Nn
                Check1.AccountName = ctaBanco
                Check1.TransactionDate = f
                ' A single expense line carries the whole net pay to Sueldos por Pagar;
                ' EntradaDeJornal later credits that account with the summed net of all checks.
                Check1.Expenses.Add(New nsoftware.InQB.ExpenseLine)
                Check1.Expenses.Item(0).AccountName = b
                rv = CStr(TNetoNom)
                ' InQB takes the amount as text, so the decimal is passed through CStr.
                Check1.Expenses.Item(0).Amount = rv
                Check1.Memo = "Nómina de " & f
                '------------------------------------------------------------------------------
                valor4 = "To Print"
                If ck3.Checked = True Then
                    valor4 = valor3
                Else
                    If ck2.Checked = False Then
                        If rd("NumeroCheque") <> "" Then
                            valor4 = rd("NumeroCheque")
                        Else
                            valor4 = Trim(Str(valz))
                            valz = valz + 1
                        End If
                    End If
                End If
                a = 280
                Check1.RefNumber = valor4
                Check1.Add()
SigueCk1:       'Modified 10-29-2018
                a = 305
                Me.ProgressBar1.PerformStep()
            End While
            rd.Close()
            Connz.Close()
        Catch ex As Exception
            rd.Close()
            Connz.Close()
            ' One specific InQB error number shows QBWExpClosingDate and sets answer to 6; any
            ' other error shows its message and sets 255. Both stop the run before the journal
            ' entry.
            If Err.Number = 20900 Then
                MsgId = "QBWExpClosingDate"     'Modified 10-10-2018
                ErrMsgDialog.ShowDialog()       'Modified 10-10-2018
                answer = 6
                Exit Sub
            End If
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Builds one journal entry dated FchTr with RefNumber "N" plus the displayed date. Debits are
    ''' gross wages and the other-pay totals; credits are each withholding total plus net pay to
    ''' Sueldos por Pagar. Because TTNetoNom is the debits minus the deductions, both sides balance:
    ''' 870 of debits against 61.20 + 40 + 5 + 763.80 of credits.
    ''' </summary>
    Private Sub EntradaDeJornal()
        Dim Rv As String
        With Journalentry1
            .Reset()
            f = FechaInvertBackE(FchTr)
            .TransactionDate = f
            .RefNumber = "N" & f     'Lejos al comienzo, como identificador
            ' ----------------------------------------------------------------------------------
            ' ----------------------------------------------------------------------------------
            'Los Débitos Primero'-------------------------------------------------
            i4 = 0
            Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
            Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtDebit
            Journalentry1.JournalLines(i4).AccountName = "Salarios y Sueldos"
            Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
            Rv = CStr(TTPagos)
            Journalentry1.JournalLines(i4).Amount = Rv     'Modified 09-26-2018
            'Entrar Resto de Créditos en un Récord de Transacción -------------------------------------
            i4 = i4 + 1
            If ValCalT1 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtDebit
                Journalentry1.JournalLines(i4).AccountName = "Otros Pagos Tributables"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(ValCalT1)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv      'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '-------------------------------------------------------------
            If TTPagNoTri > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtDebit
                Journalentry1.JournalLines(i4).AccountName = "Otros Pagos NO Tributables"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTPagNoTri)           'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv      'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '-----------------------------------------------------------------
            '-----------------------------------------------------------------
            If ValCalT5 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtDebit
                Journalentry1.JournalLines(i4).AccountName = "Gastos Reembolsables"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(ValCalT5)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv      'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '-----------------------------------------------------------------
            'Los Créditos -----------------------------------------------------------------------
            '-----------------------------------------------------------------------------------------
            If TTSegSocR > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Seguro Social a Pagar"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTSegSocR)            'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv      'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '----------------------------------------------------------------------------------------
            If TTIncTax > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Income Tax retenido a Pagar"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTIncTax)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv       'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '-------------------------------------------------------------------------------------------------
            If TTIncapR > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Seguro Incapacidad a Pagar"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTIncapR)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv     'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '-------------------------------------------------------------------------------------------------
            If TTSChofR > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Seguro Choferil a Pagar"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTSChofR)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv     'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '--------------------------------------------------------------------------------------------------
            If TTAdici1 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Deducciones Adicionales"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTAdici1)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv        'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '---------------------------------------------------------------------------------------------------
            If TTDedFi1 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Deducciones Fijas"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTDedFi1)             'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv        'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '---------------------------------------------------------------------------------------------------
            If TTPlanCua > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Planes Cualificados"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTPlanCua)            'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv        'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '---------------------------------------------------------------------------------------------------
            If TTPlNoCT > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Planes No Cualificados"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTPlNoCT)           'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv        'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '----------------------------------------------------------------------------------------------------
            If ValCalT2 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Ahorra y Dup tu Dinero"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(ValCalT2)           'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv               'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '-------------------------------------------------------------------------------------------------------
            If ValCalT3 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Cubierta Salud Patronal"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(ValCalT3)          'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv           'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '------------------------------------------------------------------------------------------------------
            If ValCalT4 > 0 Then
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Donativos Por Empleados"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(ValCalT4)          'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv          'Modified 09-26-2018
                i4 = i4 + 1
            End If
            '------------------------------------------------------------------------------------------------------
            If TTNetoNom > 0 Then
                ' Net pay comes last, so i4 is not advanced after it.
                Journalentry1.JournalLines.Add(New nsoftware.InQB.JournalLine)
                Journalentry1.JournalLines(i4).LineType = JournalLineTypes.jtCredit
                Journalentry1.JournalLines(i4).AccountName = "Sueldos por Pagar"
                Journalentry1.JournalLines(i4).EntityName = "Nómina del Período"
                Rv = CStr(TTNetoNom)          'Modified 09-26-2018
                Journalentry1.JournalLines(i4).Amount = Rv        'Modified 09-26-2018
            End If
            ' A single Add posts all the lines together as one entry.
            Try
                .Add()
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End Try
            Me.ProgressBar1.PerformStep()
        End With
    End Sub

    ''' <summary>
    ''' Pressing the keypad plus key in the date box clears it, which leaves the posting date blank
    ''' so the payroll date is used.
    ''' </summary>
    Private Sub SetVarFecha(sender As Object, e As KeyEventArgs) Handles mbFecImp.KeyUp
        If e.KeyCode = Keys.Add Then
            sender.text = ""
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Accepts a typed posting date only when the box has focus and FlagStart is off, and blank is
    ''' allowed. With the mask literals excluded, only 6 or 8 digits pass; any other length, or a
    ''' failed VerificarFechaEsp (tr = 255), restores CurValue and returns focus to the box.
    ''' </summary>
    Private Sub mbFecImp_Validated(sender As Object, e As EventArgs) Handles mbFecImp.Validated
        If FlagStart = True Then Exit Sub
        If mbFecImp.Focused = True Then
            f = mbFecImp.Text
            If f = "" Then Exit Sub
            If Len(f) <> 6 And Len(f) <> 8 Then
                mbFecImp.Text = CurValue
                mbFecImp.Focus()
                Exit Sub
            End If
            VerificarFechaEsp(f)
            If tr = 255 Then
                mbFecImp.Text = CurValue
                mbFecImp.Focus()
                Exit Sub
            Else
                ' Writes back f as VerificarFechaEsp left it.
                mbFecImp.Text = f
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses to start until a payroll date has been clicked and a bank account shows in the
    ''' combo.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If FchTr = "" Then
            MsgId = "QBWSelectUnaNominaPrimero"     'Modified 09-06-2018
            ErrMsgDialog.ShowDialog()        'Modified 09-06-2018
            Exit Sub
        End If
        If ComboBox1.Text = "Ninguna Escogida aún" Or ComboBox1.Text = "" Then
            MsgId = "QBWNoHayCuentaBanco"   'Modified 09-06-2018
            ErrMsgDialog.ShowDialog()        'Modified 09-06-2018
            Exit Sub
        End If
        ProcesarInterfase()
    End Sub
    ''' <summary>
    ''' ub2 does two jobs depending on its caption. "Usar" accepts the duplicate check numbers, sets
    ''' Paso to 44 and reruns ProcesarInterfase from Salta; any other caption prints the
    ''' missing-name list through Imprimir.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        If ub2.Text = "Usar" Then
            Paso = 44
            Me.Panel4.Visible = False
            ProcesarInterfase()
        Else
            'Imprimir ------------------------------------------------------------------------
            usepage = "PrintExpEmpleados"
            valor = "Litado Nombre Empleados en Quickbooks"
            FormToPrint = "PrintNomEmpQBW"
            Imprimir.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Cancels the waiting run: Paso returns to 0 so the next run repeats every check, the panel
    ''' hides and Procesar is re-enabled.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        Me.Paso = 0
        Me.Panel4.Visible = False
        Me.ProgressBar1.Value = 0
        'Activar Proceso
        ResetToNormal()                                'Modified 09-27-2018
        tbCheckNo.Focus()
    End Sub
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        ' The MDI parent is read before Dispose and is then asked to show its main screen.
        Dim papa As MdiMain = Me.MdiParent()
        MyBase.Dispose()
        papa.MostrarPantallaPrincipal()
    End Sub
    ''' <summary>
    ''' Saves the chosen export program in Compdata unless FlagStart is set.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged
        If FlagStart = True Then Exit Sub
        Compdata.ExpQoP = 1
        CompdataXmlSaveNormal()
        rb1.TabStop = False
    End Sub
    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If FlagStart = True Then Exit Sub
        Compdata.ExpQoP = 2
        CompdataXmlSaveNormal()
        rb2.TabStop = False
    End Sub

    ''' <summary>
    ''' ck2 and ck3 exclude each other, because "To Print" numbers and stored-only numbers cannot be
    ''' combined.
    ''' </summary>
    Private Sub ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        If ck2.Checked = True Then ck3.Checked = False
    End Sub
    ''' <summary>
    ''' ck3 uses only stored numbers, so the starting-number box is cleared and disabled; unchecking
    ''' it enables the box and moves focus there.
    ''' </summary>
    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        If ck3.Checked = True Then
            ck2.Checked = False
            tbCheckNo.Text = ""
            tbCheckNo.Enabled = False
        Else
            tbCheckNo.Enabled = True
            tbCheckNo.Focus()
        End If
    End Sub

End Class
