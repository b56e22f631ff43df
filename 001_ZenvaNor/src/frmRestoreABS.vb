Imports System.Data
Imports System.Globalization
Imports System.Text.Json
Imports Infragistics.Win.UltraWinGrid

Public Class frmRestoreABS
    ''' <summary>
    ''' Raw JSON array text passed in by Abrir, which has already checked that it is a non-empty
    ''' array; CargarBackups parses it again to fill the grid.
    ''' </summary>
    Private ReadOnly BackupsJson As String

    Public Sub New(json As String)
        InitializeComponent()
        BackupsJson = json
    End Sub

    ''' <summary>
    ''' ConfigurarGrid must run before CargarBackups, because CargarBackups casts
    ''' UltraGrid1.DataSource to the DataTable that ConfigurarGrid creates; in the other order that
    ''' table would be Nothing. Restore stays disabled until AfterSelectChange sees exactly one
    ''' selected row.
    ''' </summary>
    Private Sub frmRestoreABS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbCompania.Text = CompanyInUse
        ConfigurarGrid()
        Me.ub01.Enabled = False
        CargarBackups()
    End Sub

    Private Sub CargarBackups()
        Dim dt As DataTable = DirectCast(UltraGrid1.DataSource, DataTable)

        Using doc As JsonDocument = JsonDocument.Parse(BackupsJson)
            For Each item In doc.RootElement.EnumerateArray()
                Dim archivo As String = LeerCampo(item, "archivo")
                Dim fecha As String = LeerCampo(item, "fecha")
                Dim tamano As String = LeerCampo(item, "tamano")

                Dim fechaBackup As DateTime
                ' The date comes from "fecha", parsed with the invariant culture; if that fails,
                ' the first 15 characters of the file name are read as yyyyMMdd_HHmmss. Entries
                ' with neither readable date are skipped, so they never appear in the grid.
                If Not DateTime.TryParse(fecha, CultureInfo.InvariantCulture, DateTimeStyles.None, fechaBackup) Then
                    ' Names shorter than the 15-character stamp are skipped here so that Substring
                    ' cannot throw.
                    If archivo.Length < 15 Then Continue For
                    If Not DateTime.TryParseExact(archivo.Substring(0, 15), "yyyyMMdd_HHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, fechaBackup) Then
                        Continue For
                    End If
                End If

                ' Values follow the column order set in ConfigurarGrid: Fecha, Tamaño, Archivo.
                dt.Rows.Add(fechaBackup, FormatearTamano(tamano), archivo)
            Next
        End Using

        ' The grid binds through the table's DefaultView, so sorting the view lists the newest
        ' backup first.
        dt.DefaultView.Sort = "Fecha DESC"
    End Sub

    ''' <summary>
    ''' Returns the first property whose name matches, ignoring case. A missing field returns an
    ''' empty string, which then fails date parsing or passes through FormatearTamano unchanged.
    ''' </summary>
    Private Shared Function LeerCampo(item As JsonElement, nombre As String) As String
        For Each prop As JsonProperty In item.EnumerateObject()
            If String.Equals(prop.Name, nombre, StringComparison.OrdinalIgnoreCase) Then
                Return prop.Value.ToString()
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Converts a byte count into binary units with two decimals in the current culture; for
    ''' example, 1572864 becomes 1.50 MB, 5368709120 becomes 5.00 GB and 512 becomes 0.50 KB. Text
    ''' that is not an integer is returned as it is.
    ''' </summary>
    Private Shared Function FormatearTamano(valor As String) As String
        Dim bytes As Long
        If Not Long.TryParse(valor, bytes) Then Return valor
        If bytes >= 1073741824L Then Return (bytes / 1073741824.0).ToString("N2") & " GB"
        If bytes >= 1048576L Then Return (bytes / 1048576.0).ToString("N2") & " MB"
        Return (bytes / 1024.0).ToString("N2") & " KB"
    End Function

    Private Sub ConfigurarGrid()
        Dim dt As New DataTable()
        ' Typing Fecha as DateTime makes the view sort chronologically and lets the band's Format
        ' string apply.
        dt.Columns.Add("Fecha", GetType(DateTime))
        dt.Columns.Add("Tamaño", GetType(String))
        dt.Columns.Add("Archivo", GetType(String))

        UltraGrid1.DataSource = dt

        With UltraGrid1.DisplayLayout
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.AllowAddNew = AllowAddNew.No
            .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.SelectTypeRow = SelectType.Single
            ' The built-in active and selected highlights are turned off because AfterSelectChange
            ' paints the selection itself.
            .Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
            .Override.SelectedAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False

            With .Bands(0)
                .Columns("Fecha").Format = "dd/MM/yyyy hh:mm tt"
                .Columns("Fecha").Header.Caption = "Fecha y hora"
                .Columns("Tamaño").Header.Caption = "Tamaño"
                ' Archivo stays hidden but is still read from the selected row in ub01_Click to
                ' name the backup to restore.
                .Columns("Archivo").Hidden = True
                .Override.CellClickAction = CellClickAction.RowSelect
            End With
        End With
    End Sub

    ''' <summary>
    ''' Clears the colours on every row, then tints only the selected rows, so a previously chosen
    ''' row does not stay highlighted.
    ''' </summary>
    Private Sub UltraGrid1_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        Dim r As RowEnumerator
        r = UltraGrid1.Rows.GetEnumerator()
        While r.MoveNext()
            r.Current.CellAppearance.BackColor = System.Drawing.Color.Empty
            r.Current.CellAppearance.ForeColor = System.Drawing.Color.Empty
        End While

        Dim row As RowEnumerator
        row = UltraGrid1.Selected.Rows.GetEnumerator()
        While row.MoveNext()
            row.Current.CellAppearance.BackColor = System.Drawing.Color.FromArgb(220, 245, 220)
            row.Current.CellAppearance.ForeColor = System.Drawing.Color.Black
        End While

        Me.ub01.Enabled = (UltraGrid1.Selected.Rows.Count = 1)
    End Sub

    Private Sub ub02_Click(sender As Object, e As EventArgs) Handles ub02.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fetches the backup list and parses it only to check its shape. A non-array answer throws
    ''' into the Catch below, and an empty array shows a notice; in both cases no dialog opens. Exit
    ''' Sub inside Using still disposes doc.
    ''' </summary>
    Public Shared Async Sub Abrir()
        Dim json As String
        Dim doc As JsonDocument

        Try
            json = Await ABS_Manager.ConsultarBackupsABSAsync()

            doc = JsonDocument.Parse(json)
            Using doc
                If doc.RootElement.ValueKind <> JsonValueKind.Array Then
                    Throw New Exception("ABS devolvió una respuesta inesperada.")
                End If

                If doc.RootElement.GetArrayLength() = 0 Then
                    RenvoDor.Show("No existen backups disponibles para esta compañía.", MsgBoxStyle.Information, "Atención")
                    Exit Sub
                End If
            End Using

            Using dialog As New frmRestoreABS(json)
                dialog.ShowDialog()
            End Using
        Catch ex As Exception
            RenvoDor.Show("No se pudieron consultar los backups: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
        End Try
    End Sub

    Private Async Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click
        If UltraGrid1.Selected.Rows.Count <> 1 Then
            Exit Sub
        End If

        Dim archivo As String = UltraGrid1.Selected.Rows(0).Cells("Archivo").Value.ToString()
        Dim mensaje As String
        Dim estilo As MsgBoxStyle

        mensaje = "¿Desea restaurar la compañía " & CompanyInUse & "?" & vbCrLf & vbCrLf &
                  "Backup: " & archivo & vbCrLf & vbCrLf &
                  "Se creará primero una copia de recuperación de los datos actuales."
        ' DefaultButton2 makes No the default answer for this destructive action.
        estilo = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, MsgBoxStyle)

        If RenvoDor.ShowOwned(Me, mensaje, estilo, "Confirmar restauración") = MsgBoxResult.Yes Then
            Dim isComplete As Boolean = False
            Try
                ' Both buttons are disabled while the restore is awaited, so a second restore
                ' cannot start and the dialog cannot be closed through Salir mid-operation.
                Me.ub01.Enabled = False
                Me.ub02.Enabled = False
                Me.UseWaitCursor = True

                Dim respuesta As String = Await ABS_Manager.RestaurarBackupABSAsync(archivo)

                Using resultado As JsonDocument = JsonDocument.Parse(respuesta)
                    ' The reply must carry "estado" equal to COMPLETED. A missing property makes
                    ' GetProperty throw, which ends up in the same Catch as any other failure.
                    If resultado.RootElement.GetProperty("estado").GetString() <> "COMPLETED" Then
                        Throw New Exception("ABS no confirmó la restauración.")
                    End If
                End Using

                MdiMain.OpenExistingDatabase()

                ' OpenExistingDatabase reports failure through CompOn rather than by throwing, so
                ' the flag is checked here.
                If CompOn = False Then
                    Throw New Exception("La restauración terminó, pero no se pudo recargar la compañía.")
                End If

                MainScreen.GetInfoForLowerLeftDialog()
                isComplete = True
            Catch ex As Exception
                RenvoDor.Show("Error durante la restauración o recarga: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
            Finally
                ' Runs on success and on failure alike; Restaurar is re-enabled only if exactly
                ' one row is still selected.
                Me.UseWaitCursor = False
                Me.ub02.Enabled = True
                Me.ub01.Enabled = (UltraGrid1.Selected.Rows.Count = 1)
            End Try

            ' The form closes after Finally has restored its controls, and the success message is
            ' shown only once the dialog has closed.
            If isComplete Then
                Me.Close()
                RenvoDor.Show("La compañía fue restaurada correctamente.", MsgBoxStyle.Information, "Atención")
            End If
        End If
    End Sub
End Class
