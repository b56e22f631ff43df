Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolTip
Imports MySqlConnector

''' <summary>
''' Runs the main payroll screen. On load it rebuilds the recent-companies grid and, unless the
''' shared flag answer holds 156, copies the open company's details from SysDatos into the labels.
''' It then starts a one-shot timer for the system notice. Picture and caption clicks go to MdiMain
''' methods or shared dialogs. The grid's hidden second column carries each company's database name.
''' A left mouse-down opens that company and a right mouse-down removes it from the list. Much state
''' passes through shared globals such as answer, MsgId, b, c, FileToOpen and CompanyInUse.
''' </summary>
Public Class MainScreen
    ''' <summary>
    ''' Built once when the form is constructed; every query in GetInfoForLowerLeftDialog reuses
    ''' this same string.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' Form-level reader, used only by GetInfoForLowerLeftDialog, which opens and closes it on each
    ''' call.
    ''' </summary>
    Private rd As MySqlDataReader
    ''' <summary>
    ''' Backs ug1. SetCompaniasPrevias clears both its columns and rows on every call, so after each
    ''' rebuild it has exactly two string columns and 15 rows.
    ''' </summary>
    Private dataTable As New DataTable("Table")
    ''' <summary>
    ''' Starts as a detached row of the still column-less table; after SetCompaniasPrevias it refers
    ''' to the last of the 15 blank rows added.
    ''' </summary>
    Public row As DataRow = dataTable.NewRow()

    Private mCurrentCell As Point = New Point(-1, -1)

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Points the resizing component at this form after designer setup; the designer gives it
        ' 1367 by 662 as the initial size it scales from.
        ReSize1.HostContainer = Me

    End Sub

    ''' <summary>
    ''' Runs on every activation, so the form is forced back to maximized whenever it regains focus,
    ''' even though its maximize box is hidden.
    ''' </summary>
    Private Sub MainScreen_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub MainScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Held True only for the span of the load steps below and lowered again before the timer
        ' starts.
        FlagStart = True
        ' Lets the form receive key events before the focused control does.
        Me.KeyPreview = True
        SetCompaniasPrevias()

        ' When answer holds 156 the company labels keep their designer defaults, "Ninguna" and
        ' blanks; ShowTutoriales and InterfaceQBW are the shown places that set this value.
        If answer = 156 Then
            'No mostramos nada del último año trabajado
        Else
            SetCompanyData()
            ' With mnemonics off, an ampersand in the company name is drawn literally instead of
            ' being turned into an access-key underline.
            lb01.UseMnemonic = False
        End If
        FlagStart = False

        ' Mostrar aviso de vencimiento si corresponde
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' The designer sets Interval to 60000 ms, so this first fires one minute after load; stopping
    ''' at once makes the notice check run only once per load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' Llama al método de mostrar aviso después de 1 minuto
        AvisosSistema.MostrarAvisoSiCorresponde()
    End Sub



    ''' <summary>
    ''' Returns the company panel to its no-company state and blanks the main window's status text,
    ''' but keeps the current user shown in lb08.
    ''' </summary>
    Sub clearScr()

        lb01.Text = "Ninguna"
        lb02.Text = ""
        lb03.Text = ""
        lb04.Text = ""
        lb06.Text = ""
        lb07.Text = ""
        lb08.Text = LoginScreen.UsuarioActual

        MdiMain.ToolStripComents.Text = ""

        Me.Focus()

    End Sub

    ''' <summary>
    ''' Copies the open company's name, address, city line, phone and internal name from SysDatos
    ''' into the labels, and sets the titles of this form and MdiMain.
    ''' </summary>
    Sub SetCompanyData()

        MdiMain.Text = My.Application.Info.ProductName
        lb01.Text = SysDatos.sNombrePat
        lb02.Text = SysDatos.sDir1P
        lb03.Text = SysDatos.sDir2P

        ' b and b1 are shared globals; the lines below read both as ZipSeparate leaves them.
        b = SysDatos.sZipP
        ZipSeparate(b)

        ' Builds "city country zip". For example, city Ponce, country PR, b 00731 and b1 1234 give
        ' "Ponce PR 00731-1234"; with b1 blank the result is "Ponce PR 00731".
        c = SysDatos.sCiudadP & " " & SysDatos.sPaisP & " "
        If Trim(b1) <> "" Then
            b = c & b & "-" & b1
        Else
            b = c & b
        End If
        lb04.Text = b
        lb06.Text = FormatTel(SysDatos.sTelVoz, 1)

        ' Shown beside the "Nombre Interno DB" caption.
        lb07.Text = UCom

        lb08.Text = LoginScreen.UsuarioActual


        MdiMain.ToolStripComents.Text = My.Application.Info.ProductName

        ' The form title shows the company name, while MdiMain's title and status text show the
        ' product name.
        Me.Text = SysDatos.sNombrePat
        Me.Refresh()

    End Sub


    ''' <summary>
    ''' Fills the lower-left panel. The active and inactive counts come straight from the globals
    ''' TotEmpActive and TotEmpInactive. The last payroll date is read from the database only when
    ''' HayNom is True.
    ''' </summary>
    Sub GetInfoForLowerLeftDialog()
        'Obtener algunos datos a mostrar cuando carga la ventana inicial
        lb1.Text = "No hay Nóminas"
        ' The numeric totals are converted implicitly to label text.
        lb2.Text = TotEmpActive
        lb3.Text = TotEmpInactive

        ' With no payrolls the query is skipped and lb1 keeps "No hay Nóminas".
        If HayNom = False Then Exit Sub
        'Obtener la ultima fecha de nómina trabajada en la compañía
        Dim cn As MySqlConnection = Nothing
        Try
            ' Max returns one row even on an empty table, with a NULL value that the IsDBNull
            ' check below leaves untouched.
            sql = "SELECT Max(FechaNM) AS FechaMayor FROM Nominas"

            cn = New MySqlConnection(ConnString)
            Dim cmd As MySqlCommand = cn.CreateCommand()

            cmd.CommandText = sql
            cn.Open()
            rd = cmd.ExecuteReader()
            If rd.Read Then
                If IsDBNull(rd("FechaMayor")) = False Then
                    c = rd("FechaMayor")

                    ' FechaInvertBackE produces the text shown in lb1 from the raw value.
                    b = FechaInvertBackE(c)
                    lb1.Text = b

                    ' Takes the first four characters of the raw value, so AnoInUse gets the year
                    ' only when the stored value begins with it.
                    AnoInUse = Mid(c, 1, 4)

                End If
            End If

            rd.Close()
            cn.Close()
        Catch
            ' Any failure while connecting or reading falls back to the same text as the
            ' no-payroll case.
            lb1.Text = "No hay Nóminas"
        Finally
            If rd IsNot Nothing Then rd.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets up the grid's look, rebinds it to 15 blank rows, then overlays the recent companies
    ''' returned by MRU_Manager. It is called on load, after a removal and after an open.
    ''' </summary>
    Sub SetCompaniasPrevias()

        'Desplegar MRU Las 15 compañías abiertas recientemente en ug1

        ug1.BringToFront()
        ug1.Visible = True

        Dim lColumn As System.Data.DataColumn

        With ug1.DisplayLayout

            With .Bands(0)
                .HeaderVisible = False
                .ColHeadersVisible = False
            End With

            ' Cells are read-only and the grid has no row selectors, so the list works as a
            ' clickable menu rather than an editable table.
            .Override.AllowUpdate = DefaultableBoolean.False
            .Override.RowSelectors = DefaultableBoolean.False

            .Override.RowAppearance.BackColor = Color.Transparent

            .Override.BorderStyleCell = UIElementBorderStyle.None
            .Override.BorderStyleRow = UIElementBorderStyle.None

            .Override.CellAppearance.TextHAlign = HAlign.Left

        End With

        ' Clearing the columns as well as the rows lets repeated calls add "DESCRIPCION" and
        ' "PATH" again; adding a column whose name already exists would throw.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        'Add the descriptions
        lColumn = New System.Data.DataColumn
        lColumn = New System.Data.DataColumn("DESCRIPCION", GetType(System.String))
        dataTable.Columns.Add(lColumn)

        'Add the items
        lColumn = New System.Data.DataColumn("PATH", GetType(System.String))
        dataTable.Columns.Add(lColumn)
        lColumn = Nothing

        ' Always 15 slots. Entries past the fifteenth are dropped by the Math.Min bound below, and
        ' unused slots stay blank.
        For i As Integer = 1 To 15
            row = dataTable.NewRow()
            row("DESCRIPCION") = ""
            row("PATH") = ""
            dataTable.Rows.Add(row)
        Next

        ug1.DataSource = dataTable
        ug1.DataBind()

        ug1.Refresh()

        Try
            ' The query is scoped by the current user, tenant and company in use. The returned
            ' table must contain the display_name and db_name columns read below.
            Dim dt As DataTable = MRU_Manager.ObtenerCompaniasRecientes(LoginScreen.UsuarioActual, LoginScreen.TenantActual, CompanyInUse)

            ' For example, 20 entries fill all 15 rows, while 3 entries fill rows 0 to 2 and leave
            ' 12 blank. Zero entries skip the loop.
            For i As Integer = 0 To Math.Min(dt.Rows.Count, ug1.Rows.Count) - 1
                ug1.Rows(i).Cells(0).Value = dt.Rows(i)("display_name").ToString()
                ug1.Rows(i).Cells(1).Value = dt.Rows(i)("db_name").ToString()
            Next

            ' Only the caption of row 0 is set; its hidden PATH stays blank, so ug1_MouseDown
            ' ignores clicks on it.
            If dt.Rows.Count = 0 Then
                ug1.Rows(0).Cells(0).Value = "Ninguna"
            End If

        Catch ex As Exception
            ' On any exception only row 0's caption is overwritten, so rows already filled before
            ' the failure remain.
            ug1.Rows(0).Cells(0).Value = "Ninguna"
        End Try

        ' Leaves no entry highlighted after a rebuild.
        ug1.ActiveCell = Nothing
        ug1.ActiveRow = Nothing

        ug1.TabStop = False

    End Sub

    ''' <summary>
    ''' Unbinds the grid and resets its layouts before rebuilding, so SetCompaniasPrevias reapplies
    ''' every display setting from scratch.
    ''' </summary>
    Sub Ug1ClearGrid()

        ug1.DataSource = ""
        ug1.ResetLayouts()
        SetCompaniasPrevias()

    End Sub

    ''' <summary>
    ''' Runs once per row and hides column 1, the PATH holding the database name. The empty Try
    ''' swallows the error if the band has fewer than two columns.
    ''' </summary>
    Private Sub ug1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ug1.InitializeRow
        'Ocultar la columna del nombre interno
        Try
            With ug1.DisplayLayout.Bands(0)
                .Columns(1).Hidden = True
            End With
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Shared by every clickable picture, caption and the grid to show a hand cursor.
    ''' </summary>
    Private Sub MouseEnterProc()
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub MouseLeaveProc()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each caption label repeats its picture's action. The pairs are Label10/PictureBox1,
    ''' Label1/PictureBox2, Label8/PictureBox3, Label9/PictureBox4, Label11/PictureBox5,
    ''' Label12/PictureBox6, Label14/PictureBox7, Label13/PictureBox8, Label19/PictureBox9,
    ''' Label18/PictureBox10, Label24/PictureBox11, Label21/PictureBox12, Label23/PictureBox13,
    ''' Label26/PictureBox14, Label25/PictureBox15 and Label32/PictureBox18. Pictures are wired with
    ''' AddHandler in the designer, labels with Handles clauses here.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.EmpleadosMostrarNominasTrabajadas()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.TrabajarConNominas()
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.TrabajarConEmpleados()
    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.MostrarNominas()
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.MostrarInformes()
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.CallImprimirChequeNomina()
    End Sub
    Private Sub PictureBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Backup and restore, from either the picture or the caption, first check
        ' TienePermisoBackupRestore. A denial sets MsgId and shows the error dialog without
        ' reaching MdiMain.
        If Not TienePermisoBackupRestore() Then
            MsgId = "OpcionNoAutorizada"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        MdiMain.Backup()
    End Sub

    Private Sub PictureBox7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.CallContribuciones()
    End Sub

    Private Sub PictureBox8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox8_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not TienePermisoBackupRestore() Then
            MsgId = "OpcionNoAutorizada"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        MdiMain.Restore()
    End Sub

    Private Sub PictureBox9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiMain.CallMostratTotales()
    End Sub

    Private Sub PictureBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Process.Start with a web address hands it to the shell, which opens it in the default
        ' browser.
        System.Diagnostics.Process.Start("http://www.payroll-vendor.example")
    End Sub

    Private Sub PictureBox11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.payroll-vendor.example/Maximos")
    End Sub

    Private Sub PictureBox12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox12_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        QueHayDeNuevo.ShowDialog()
    End Sub

    Private Sub PictureBox13_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox13_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ErrMsgDialog picks its message from MsgId, so MsgId must be set before ShowDialog.
        If HayNom = False Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Other forms are handled through MdiMain before the modal maintenance dialog opens. The
        ' wait cursor set next is not reset in this method.
        MdiMain.CloseFormsALLForReconstruccion()
        Me.Cursor = Cursors.WaitCursor
        Mantenimiento.ShowDialog()
    End Sub

    Private Sub PictureBox14_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox14_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InterfaceQBW()
    End Sub

    Private Sub PictureBox15_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox15_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox16_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox16_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub PictureBox18_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowTutoriales()
    End Sub

    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        MouseEnterProc()
    End Sub

    Private Sub PictureBox18_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        MouseLeaveProc()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        MdiMain.TrabajarConNominas()
    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label1_Mouseleaver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        MouseLeaveProc()
    End Sub


    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        MdiMain.MostrarNominas()
    End Sub

    Private Sub Label9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label9_Mouseleaver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        MouseLeaveProc()
    End Sub


    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        MdiMain.EmpleadosMostrarNominasTrabajadas()
    End Sub

    Private Sub Label10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        MdiMain.MostrarInformes()
    End Sub

    Private Sub Label11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label12_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        MdiMain.CallImprimirChequeNomina()
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        MdiMain.CallContribuciones()
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label13_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        If Not TienePermisoBackupRestore() Then
            MsgId = "OpcionNoAutorizada"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        MdiMain.Backup()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        MdiMain.TrabajarConEmpleados()
    End Sub

    Private Sub Label8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label8_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        MdiMain.CallMostratTotales()
    End Sub

    Private Sub Label18_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label18_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.Click
        If Not TienePermisoBackupRestore() Then
            MsgId = "OpcionNoAutorizada"
            ShowErrorDialog(Me)
            Exit Sub
        End If

        MdiMain.Restore()
    End Sub

    Private Sub Label19_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label19_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click
        System.Diagnostics.Process.Start("http://www.payroll-vendor.example/Maximos")
    End Sub

    Private Sub Label21_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label21_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        QueHayDeNuevo.ShowDialog()
    End Sub

    Private Sub Label23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label23_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click
        System.Diagnostics.Process.Start("http://www.payroll-vendor.example")
    End Sub

    Private Sub Label24_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label24_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label25_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.MouseEnter
        MouseEnterProc()
    End Sub

    ''' <summary>
    ''' Also handles Label32's MouseLeave; Label26_MouseEnter below handles Label32's MouseEnter.
    ''' </summary>
    Private Sub Label25_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.MouseLeave, Label32.MouseLeave
        MouseLeaveProc()
    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click
        InterfaceQBW()
    End Sub

    Private Sub Label26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label26.Click
        If HayNom = False Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        MdiMain.CloseFormsALLForReconstruccion()
        Me.Cursor = Cursors.WaitCursor
        Mantenimiento.ShowDialog()
    End Sub

    Private Sub Label26_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label26.MouseEnter, Label32.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub Label26_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label26.MouseLeave
        MouseLeaveProc()
    End Sub


    ''' <summary>
    ''' Finds the grid row under the pointer through the element's context and shows that row's
    ''' hidden database name as a tooltip. Rows with a blank name show nothing.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles ug1.MouseEnterElement
        ' Header or empty areas have no row context and return Nothing.
        Dim gridRow As UltraGridRow = e.Element.GetContext(GetType(UltraGridRow))

        If gridRow Is Nothing Then
            Exit Sub
        Else

            Dim info As New UltraToolTipInfo(gridRow.Cells(1).Text,
                                             ToolTipImage.Info,
                                             "",
                                             DefaultableBoolean.True)

            If Trim(gridRow.Cells(1).Text) = "" Then Exit Sub

            Me.UltraToolTipManager1.SetUltraToolTip(Me.ug1, info)


            Me.UltraToolTipManager1.ShowToolTip(Me.ug1)

        End If
    End Sub

    ''' <summary>
    ''' Fires on leaving any element, so moving between rows hides the tip and MouseEnterElement
    ''' shows the next one.
    ''' </summary>
    Private Sub UltraGrid1_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles ug1.MouseLeaveElement
        Me.UltraToolTipManager1.HideToolTip()
    End Sub

    Private Sub ug1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ug1.MouseEnter
        MouseEnterProc()
    End Sub

    Private Sub ug1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ug1.MouseLeave
        MouseLeaveProc()
    End Sub

    ''' <summary>
    ''' Entering the background panel, as the pointer moves off a child control, restores the
    ''' default cursor.
    ''' </summary>
    Private Sub UltraPanel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraPanel1.MouseEnter
        MouseLeaveProc()
    End Sub

    ''' <summary>
    ''' The designer starts LinkLabel4 hidden, so this runs only after it is made visible.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start("http://www.payroll-vendor.example/productos")
    End Sub

    ''' <summary>
    ''' Runs the external interface only when payrolls exist and at least one employee is counted. A
    ''' total of zero or less returns silently.
    ''' </summary>
    Private Sub InterfaceQBW()
        If HayNom = False Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        If TotEmpActive + TotEmpInactive <= 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' Sets answer to 156 and FlagM to 2 before the call. Unlike ShowTutoriales, nothing here
        ' resets answer afterwards.
        answer = 156
        FlagM = 2

        MdiMain.InterfaceQBW()
    End Sub

    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click
        ShowTutoriales()
    End Sub

    Private Sub ShowTutoriales()
        answer = 156 'No queremos que el mostrar en la ventana MainScreen lo que estaba trabajando
        ' ShowDialog blocks until the tutorial window closes, so answer holds 156 exactly while it
        ' is open and is 0 afterwards, whatever it held before.
        Tutoriales.ShowDialog()
        answer = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim response As MsgBoxResult

        response = RenvoDor.Show("¿Está seguro de continuar con este proceso?",
                         MsgBoxStyle.YesNo, "Atención")

        If response = MsgBoxResult.Yes Then
            RenvoDor.Show("Presionó Sí", MsgBoxStyle.OkOnly, "Atención")
        Else
            RenvoDor.Show("Presionó No", MsgBoxStyle.OkOnly, "Atención")
        End If
    End Sub

    ''' <summary>
    ''' Async Sub handler. Each await returns control to the message loop, so the grid stays
    ''' responsive while a removal or an open runs.
    ''' </summary>
    Private Async Sub ug1_MouseDown(sender As Object, e As MouseEventArgs) Handles ug1.MouseDown
        ' Usualmente required para casos de doble/triple click en celdas para que no aparezca 
        ' automáticamente el cursor de edición de texto en las compañías en el MRU Grid y
        ' evitar que al querer dar click izquierdo para abrir la compañía muestre el MSGBOX para
        ' borrar la compañía de la lista MRU. Por tal motivo, se necesita este manejo personalizado
        ' de los clicks, para hacer la comparación ya con el texto actualizado.

        Dim element = ug1.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' ElementFromPoint returns Nothing outside the grid's UI elements.
        If element Is Nothing Then Exit Sub

        Dim cell = TryCast(element.SelectableItem, UltraGridCell)
        ' Clicks on headers, scrollbars or empty space yield no cell and are ignored.
        If cell Is Nothing Then Exit Sub

        Dim dbName As String = cell.Row.Cells(1).Text.Trim()
        ' Blank padding rows and the "Ninguna" row have an empty hidden name, so clicking them
        ' does nothing.
        If dbName = "" Then Exit Sub

        ' Detectar si es un diagnóstico ABS
        Dim esDiagnostico As Boolean = dbName.StartsWith("aimdiag_", StringComparison.OrdinalIgnoreCase)

        ' Esto garantiza que lo que se pase después de un click SIEMPRE reflejará
        ' las etiquetas correctas.
        ug1.ActiveRow = cell.Row
        ' The caption and database name go into the shared c and b before either branch runs.
        c = cell.Row.Cells(0).Text
        b = dbName

        ' Manejo de borrado con clic derecho
        If e.Button = MouseButtons.Right Then
            ' MsgId selects the confirmation text. After the dialog, answer 0 continues with the
            ' removal and any other value cancels it.
            MsgId = "BorrarDeMRU"
            ErrMsgDialog.ShowDialog()
            If answer <> 0 Then Exit Sub

            Try
                ' Names starting with "aimdiag_", in any letter case, are removed through
                ' ABS_Manager and awaited. Other names are removed synchronously through
                ' MRU_Manager. Either way the grid is then rebuilt.
                If esDiagnostico Then
                    Await ABS_Manager.EliminarDiagnosticoABSAsync(dbName)
                Else
                    MRU_Manager.EliminarCompaniaReciente(dbName)
                End If
                SetCompaniasPrevias()
            Catch ex As Exception
                ' On failure the message includes the exception text and the grid is not rebuilt.
                RenvoDor.Show("No se pudo eliminar la compañía: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            End Try
            Exit Sub
        End If

        ' Manejo de apertura con clic izquierdo
        If e.Button = MouseButtons.Left Then
            ' The previous company is saved and FileToOpen is set before OpenCompany runs, since
            ' the open works from these globals.
            PreCompanyInUse = CompanyInUse
            FileToOpen = dbName
            Await NomProcess.OpenCompany()

            ' If the open leaves CompOn False, the panel and grid are left as they were.
            If CompOn = False Then Exit Sub

            ' Diagnostic entries are never re-registered. A registration failure is swallowed so
            ' that a successful open still refreshes the screen.
            If Not esDiagnostico Then
                Try
                    MRU_Manager.RegistrarCompaniaReciente(dbName)
                Catch
                End Try
            End If

            ' Refreshes the date and counts first, then rebuilds the list. The rebuild passes the
            ' new CompanyInUse to the MRU query.
            GetInfoForLowerLeftDialog()
            SetCompaniasPrevias()
            ug1.Refresh()

            Me.Focus()
        End If

    End Sub


End Class
