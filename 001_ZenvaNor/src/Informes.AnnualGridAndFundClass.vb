Imports MySqlConnector
Imports Ionic.Zip

Imports System.IO.Directory
Imports System.Security.Permissions

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Partial Public Class Informes
  Inherits System.Windows.Forms.Form


  '*******************************************************************************************************
  '* SHOW GRID                                                                                           *
  '*******************************************************************************************************
  Private Sub ShowRetNominasAnualGrid()

    '3-Se toma uno de los bands del layout..."0"...y se le asignan los valores  SIN COMILLAS!!!
    '************************************
    '*GRID Presets ****************************************************************
    With UltraGrid1.DisplayLayout
      ' The caption is built from AnoInUse, so that value must hold the report year before this
      ' method is called.
      With .Bands(0)
        .HeaderVisible = True
        .Header.Caption = "INFORME TOTALES ANUALES DEL AÑO: " & AnoInUse
        .Header.Appearance.BackColor = Color.CornflowerBlue
        .Header.Appearance.ForeColor = Color.White
      End With

      ' Override settings reach every row of the grid. They make it read-only, make a click select
      ' the whole row, alternate the row colours, right-align cells by default and turn off row
      ' summaries.
      With .Override
        .AllowUpdate = DefaultableBoolean.False
        .RowSelectors = DefaultableBoolean.False
        .CellClickAction = CellClickAction.RowSelect
        .RowAppearance.BackColor = Color.WhiteSmoke
        .RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        .CellAppearance.TextHAlign = HAlign.Right
        .SelectedRowAppearance.BackColor = Color.Beige
        .SelectedRowAppearance.ForeColor = Color.Black
        .AllowRowSummaries = AllowRowSummaries.False
      End With
    End With

    'Clear DT and Grid
    dataTable.Columns.Clear()
    dataTable.Rows.Clear()
    ' The grid stays bound to this same table, so the columns added below appear in band 0 in the
    ' order they are added. The index-based formatting further down depends on that order.
    UltraGrid1.DataSource = dataTable
    UltraGrid1.DataBind()
    UltraGrid1.Layouts.Clear()

    Dim c1 As DataColumn
    '2-Se crea la columna
    c1 = New DataColumn()

    ' Every column is typed String, so totals go in as text. There are fourteen columns, so
    ' indexes 0 to 13 below follow this order: 0 is the employee name, 1 is the year and 13 is
    ' T.Gas Reemb.
    c1 = New DataColumn("Nombre Empleado", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Año", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.PagTri", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.Prop", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Tot Pagos", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.SS Ret", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.Medic", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.SS/Med", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.IncTx", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.Incap", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.SChof", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.Otros", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.PagNoTr", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("T.Gas Reemb", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = Nothing


    ' The table has no rows yet, so the auto-resize has no cell content to measure. The fixed
    ' widths set afterwards for columns 0, 1 and 13 take precedence.
    UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
    With UltraGrid1.DisplayLayout.Bands(0)
      .Columns(0).CellAppearance.TextHAlign = HAlign.Left
      .Columns(0).Width = 200

      .Columns(1).CellAppearance.TextHAlign = HAlign.Center
      .Columns(1).Width = 70

      .Columns(2).CellAppearance.TextHAlign = HAlign.Right
      .Columns(3).CellAppearance.TextHAlign = HAlign.Right
      .Columns(4).CellAppearance.TextHAlign = HAlign.Right

      ' Column 1 gets a second width here, and this later value of 90 is the one that stays in
      ' effect.
      .Columns(1).Width = 90

      .Columns(5).CellAppearance.TextHAlign = HAlign.Right
      .Columns(6).CellAppearance.TextHAlign = HAlign.Right
      .Columns(7).CellAppearance.TextHAlign = HAlign.Right
      .Columns(8).CellAppearance.TextHAlign = HAlign.Right
      .Columns(9).CellAppearance.TextHAlign = HAlign.Right
      .Columns(10).CellAppearance.TextHAlign = HAlign.Right
      .Columns(11).CellAppearance.TextHAlign = HAlign.Right
      .Columns(12).CellAppearance.TextHAlign = HAlign.Right
      .Columns(13).CellAppearance.TextHAlign = HAlign.Right

      .Columns(13).Width = 80

    End With

    '-----------------
    UltraGroupBox1.Visible = False
    ' Controls used by the other report are hidden, and the two combo boxes and their labels are
    ' shown. ShowClasFondoGrid hides the same four controls but leaves Label2, Label3, ComboBox2
    ' and ComboBox3 as they were.
    UltraGroupBox2.Visible = False
    ComboBox1.Visible = False
    Label4.Visible = False

    Label2.Visible = True
    Label3.Visible = True
    ComboBox2.Visible = True
    ComboBox3.Visible = True

    '-----------------


    ck2.Text = "Total por Año"


  End Sub



  '*******************************************************************************************************
  '* CLASIFICACION FONDO DEL SEGURO DEL ESTADO GRID                                                      *
  '*******************************************************************************************************
  Private Sub ShowClasFondoGrid()

    '3-Se toma uno de los bands del layout..."0"...y se le asignan los valores  SIN COMILLAS!!!
    '************************************
    '*GRID Presets ****************************************************************
    With UltraGrid1.DisplayLayout
      ' Same band and override presets as the yearly grid, except that the caption carries no
      ' year.
      With .Bands(0)
        .HeaderVisible = True
        .Header.Caption = "CLASIFICACION FONDO SEGURO DEL ESTADO"
        .Header.Appearance.BackColor = Color.CornflowerBlue
        .Header.Appearance.ForeColor = Color.White
      End With

      With .Override
        .AllowUpdate = DefaultableBoolean.False
        .RowSelectors = DefaultableBoolean.False
        .CellClickAction = CellClickAction.RowSelect
        .RowAppearance.BackColor = Color.WhiteSmoke
        .RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        .CellAppearance.TextHAlign = HAlign.Right
        .SelectedRowAppearance.BackColor = Color.Beige
        .SelectedRowAppearance.ForeColor = Color.Black
        .AllowRowSummaries = AllowRowSummaries.False
      End With
    End With

    'Clear DT and Grid
    dataTable.Columns.Clear()
    dataTable.Rows.Clear()
    ' Rebinding the emptied table means the eight columns added below show up in band 0 in the
    ' same order, so indexes 0 to 7 map onto them.
    UltraGrid1.DataSource = dataTable
    UltraGrid1.DataBind()
    UltraGrid1.Layouts.Clear()

    Dim c1 As DataColumn
    '2-Se crea la columna
    c1 = New DataColumn()

    ' ProcesarClasificacionFondo fills these columns by name, so renaming one here requires the
    ' same change there.
    c1 = New DataColumn("Activo", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Código", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Nombre Empleado", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Seguro Social", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Departamento", GetType(String))
    dataTable.Columns.Add(c1)

    c1 = New DataColumn("Clasificación: Nombre", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Clave", GetType(String))
    dataTable.Columns.Add(c1)
    c1 = New DataColumn("Grupo", GetType(String))
    dataTable.Columns.Add(c1)


    c1 = Nothing


    UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
    With UltraGrid1.DisplayLayout.Bands(0)

      ' Column 0 holds only "Act" or "Inac", which is why it is narrow. Index 1 is Código, 2 is
      ' the employee name, 3 is the centred social security number and 5 is the classification
      ' name.
      .Columns(0).CellAppearance.TextHAlign = HAlign.Center
      .Columns(0).Width = 50

      .Columns(1).CellAppearance.TextHAlign = HAlign.Left
      .Columns(1).Width = 200

      .Columns(2).CellAppearance.TextHAlign = HAlign.Left
      .Columns(2).Width = 250

      .Columns(3).CellAppearance.TextHAlign = HAlign.Center

      .Columns(4).CellAppearance.TextHAlign = HAlign.Left

      .Columns(5).CellAppearance.TextHAlign = HAlign.Left
      .Columns(5).Width = 200

      .Columns(6).CellAppearance.TextHAlign = HAlign.Center

      .Columns(7).CellAppearance.TextHAlign = HAlign.Center
    End With

    '-----------------
    UltraGroupBox1.Visible = False
    ' Unlike ShowRetNominasAnualGrid, this method does not touch the visibility of Label2, Label3,
    ' ComboBox2 or ComboBox3.
    UltraGroupBox2.Visible = False
    ComboBox1.Visible = False
    Label4.Visible = False


    '-----------------

  End Sub

  ''' <summary>
  ''' Reads employees, builds the full name, status text, formatted social security number and split
  ''' classification for each one, and appends one row per employee to dataTable. It never clears
  ''' the table, so running it again without calling ShowClasFondoGrid first adds duplicate rows.
  ''' </summary>
  Private Sub ProcesarClasificacionFondo()
    Dim SQL As String
    ' The four name parts sit at indexes 0 to 3 and go to SetWholeName together.
    Dim w(3) As String

    '-----------------------------------------------
    ck1.Visible = False
    ck2.Visible = False
    ' Hides the controls that belong to the yearly report before the classification list is
    ' loaded.
    ub2.Visible = False
    GroupBox2.Visible = False
    '-------------------------
    b = ub1.Left - 180
    ' ub3 is placed on ub1's row, 180 pixels to its left. For example, if ub1.Left is 500,
    ' ub3.Left becomes 320. The variable b is reused below for the status text.
    ib = ub1.Top
    ub3.Location = New Point(b, ib)
    ub3.Visible = True
    '-----------------------------------------------
    SQL = "SELECT Nombre, Inicial, ApellidoPat, ApellidoMat, Activo, Codigo, SegSoc, Departamento, ClaFondo FROM Empleados"


    ' rbP2 keeps rows where Activo is 0, rbP3 keeps rows with any other value, and when neither is
    ' checked every employee is listed.
    If rbP2.Checked = True Then SQL = SQL + " WHERE Activo=0"
    If rbP3.Checked = True Then SQL = SQL + " WHERE Activo<>0"

    '-----------------------------------------------
    SQL = SQL + " ORDER BY EmpSort, Activo"
    '-----------------------------------------------






    '-----------------CARGAR EL GRID CON DATOS MYSQL-----------------------------
    Try
      ' Using disposes the reader, the command and the connection whether the loop finishes or an
      ' exception leaves it.
      Using conn As New MySqlConnection(ConnString)
        Using cmd As New MySqlCommand(SQL, conn)
          conn.Open()
          Using dr As MySqlDataReader = cmd.ExecuteReader
            While dr.Read
              ' Convert.ToString turns a database NULL into an empty string, so missing name parts
              ' do not throw.
              w(0) = Convert.ToString(dr.Item("Nombre"))
              w(1) = Convert.ToString(dr.Item("Inicial"))
              w(2) = Convert.ToString(dr.Item("ApellidoPat"))
              w(3) = Convert.ToString(dr.Item("ApellidoMat"))

              '-----------------------------------------------
              d = AimFunctions.SetWholeName(w)
              ' An Activo of 0 is shown as "Act" and any other value as "Inac". A NULL Activo
              ' makes Convert.ToInt32 throw, and the Catch below then ends the load.
              If Convert.ToInt32(dr.Item("Activo")) = 0 Then
                b = "Act"
              Else
                b = "Inac"
              End If

              ' NewRow takes the table's current columns, so the names used below exist only after
              ' ShowClasFondoGrid has run.
              Dim DTROW2 As DataRow = dataTable.NewRow
              DTROW2("Activo") = b
              DTROW2("Código") = Convert.ToString(dr.Item("Codigo"))
              DTROW2("Nombre Empleado") = d

              '------------------------------------------
              DTROW2("Seguro Social") = AimFunctions.SSFormatE(Convert.ToString(dr.Item("SegSoc")))

              DTROW2("Departamento") = Convert.ToString(dr.Item("Departamento"))

              '---------------------------------------
              'SPLIT CLAS FONDO STRING
              c = Trim(Convert.ToString(dr.Item("ClaFondo")))
              ' A ClaFondo that is empty or "0" after trimming leaves all three classification
              ' cells blank instead of being split.
              If (c = "") OrElse (c = "0") Then
                DTROW2("Clasificación: Nombre") = ""
                DTROW2("Clave") = ""
                DTROW2("Grupo") = ""
              Else
                Dim w1(3) As String
                ' SplitString fills w1 from the "|"-separated text, and positions 1, 2 and 3
                ' supply name, key and group. Its return value is then stored in w1(3), replacing
                ' what the split put there.
                w1(3) = AimFunctions.SplitString(c, "|", w1)

                DTROW2("Clasificación: Nombre") = w1(1)
                DTROW2("Clave") = w1(2)
                DTROW2("Grupo") = w1(3)
              End If
              ' Rows are added as they are read, so the bound grid grows during the loop.
              dataTable.Rows.Add(DTROW2)
            End While
          End Using
        End Using
      End Using
    Catch ex As Exception

      ' Any failure in connecting, querying or converting shows the message, sets answer to 255
      ' and returns before the grid gets focus. Rows added before the failure stay in the table.
      RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
      answer = 255
      Exit Sub
    End Try

    ' The grid gets focus only after every row loads without an exception.
    UltraGrid1.Focus()

  End Sub


End Class
