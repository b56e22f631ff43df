''' <summary>
''' Wipes the company's payroll data once the user confirms, then closes itself. The button handler
''' asks for confirmation and then runs the reset, which deletes the always-cleared tables and, per
''' checkbox, the employee, check/voucher and percentage tables. The percentage table is rebuilt
''' from a local pipe-delimited file, downloaded first when absent or empty. Progress and status
''' text are shown on the form, and shared totals are reset afterwards.
''' </summary>
Public Class ReiniciacionArchivos
    Dim v As String
    ''' <summary>
    ''' Turns the resizer on once the window handle exists, so it can work from the designer's
    ''' initial 614 by 447 size.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles MyBase.HandleCreated
        ReSize1.Enabled = True
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        Variables.MsgId = "SeguroReiniciar"
        ShowErrorDialog(Me)
        ' An answer of 1 cancels without touching any table.
        If Variables.answer = 1 Then Exit Sub
        ProcesarReinicio()
    End Sub
    Private Sub ProcesarReinicio()
        Label6.Text = "Procesando"
        ProgressBar1.Value = 0
        ' Forces a repaint so the new status text and empty bar show before the blocking deletes
        ' begin.
        Me.Refresh()
        Try
            ProgressBar1.Value = 10
            sql = "DELETE FROM banknames" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 15
            sql = "DELETE FROM calculatordata" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 20
            sql = "DELETE FROM entidad" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 25
            sql = "DELETE FROM f940pr" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 30
            sql = "DELETE FROM f941pr" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 35
            sql = "DELETE FROM f941x" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 40
            sql = "DELETE FROM f943pr" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 45
            sql = "DELETE FROM f94xbanco" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 50
            sql = "DELETE FROM fondo" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 55
            sql = "DELETE FROM nominas" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 60
            sql = "DELETE FROM otrainfo" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 65
            sql = "DELETE FROM pagosplanillas" : ExecuteSQLCmd(sql)
            ProgressBar1.Value = 70
            sql = "DELETE FROM w2info" : ExecuteSQLCmd(sql)
            If ck01.Checked = False Then
                ProgressBar1.Value = 75
                sql = "DELETE FROM empleados" : ExecuteSQLCmd(sql)
            End If
            ' One checkbox governs both the check configuration and the voucher configuration
            ' tables.
            If ck02.Checked = False Then
                ProgressBar1.Value = 80
                sql = "DELETE FROM ckconf" : ExecuteSQLCmd(sql)
            End If
            If ck02.Checked = False Then
                ProgressBar1.Value = 85
                sql = "DELETE FROM comprobanteconf" : ExecuteSQLCmd(sql)
            End If
            ' With ck03 unchecked the percentage table is rebuilt; checked, it keeps its current
            ' rows.
            If ck03.Checked = False Then
                ProgressBar1.Value = 90
                RecrearPMDatLocal()
            End If

            ProgressBar1.Value = 100
            HayNom = False
            ' The employee counters are zeroed only when the employee table was actually emptied.
            If ck01.Checked = False Then
                TotEmpActive = 0
                TotEmpInactive = 0
            End If
            ' The form closes only after every step succeeds; on an exception it stays open, the
            ' status text returns to its idle value and an error dialog is shown.
            Me.Close() : Me.Dispose()
        Catch ex As Exception
            Label6.Text = "Listo para Procesar"
            MsgId = "ReinicioFallido"
            ShowErrorDialog(Me)
        End Try
    End Sub

    Private Sub RecrearPMDatLocal()
        Dim sFecha As String
        Dim sPssE As String
        Dim sPssP As String
        Dim sPMdE As String
        Dim sPMdP As String
        Dim sPIcE As String
        Dim sPIcP As String
        Dim sPDesE As String
        Dim sPDesF As String
        Dim sPSch As String
        Dim sPSalu As String
        Dim sPDep As String
        Dim sPIns As String

        ' If the file can be neither found nor fetched, the method returns before the delete, so
        ' the existing rows remain.
        If Not AsegurarArchivoPMDatLocal() Then Exit Sub

        sql = "DELETE FROM PMDat" : ExecuteSQLCmd(sql)
        Dim lines() As String = IO.File.ReadAllLines(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo"))
        For Each line In lines
            If Trim(line) = "" Then
                Continue For
            End If
            Dim vals() As String = line.Split("|"c)
            ' Lines with fewer than 13 fields are skipped; fields after the thirteenth are
            ' ignored.
            If vals.Length < 13 Then Continue For
            Dim numero As Double
            Dim valido As Boolean = True
            ' Fields 1 to 12 are concatenated unquoted into the INSERT, so every one must parse as
            ' an invariant-culture number (for example "6.2", not "6,2"), or the whole line is
            ' skipped.
            For i As Integer = 1 To 12
                If Not Double.TryParse(vals(i), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numero) Then valido = False
            Next
            If Not valido Then Continue For
            ' The first field is inserted as text: single quotes are doubled and "0101" is
            ' appended, so a field "X" is stored as "X0101".
            sFecha = vals(0).Replace("'", "''") & "0101"
            sPssE = vals(1)
            sPssP = vals(2)
            sPMdE = vals(3)
            sPMdP = vals(4)
            sPIcE = vals(5)
            sPIcP = vals(6)
            sPDesE = vals(7)
            sPDesF = vals(8)
            sPSch = vals(9)
            sPSalu = vals(10)
            sPDep = vals(11)
            sPIns = vals(12)

            sql = "INSERT INTO PMDat (PMFecha,PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc)" &
                   " VALUES ('" & sFecha & "'," & sPssE & "," & sPssP & "," & sPMdE & "," & sPMdP & "," & sPIcE & "," & sPIcP & "," &
                   sPDesE & "," & sPDesF & "," & sPSch & "," & sPSalu & "," & sPDep & "," & sPIns & ")"
            ExecuteSQLCmd(sql)
        Next
    End Sub

    Private Function AsegurarArchivoPMDatLocal() As Boolean
        ' A file that already exists with nonzero length is reused without downloading.
        If IO.File.Exists(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo")) AndAlso New IO.FileInfo(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo")).Length > 0 Then Return True

        Try
            Dim dir As String = IO.Path.GetDirectoryName(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo"))
            If Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)

            ' The download blocks the calling thread for at most ten seconds; a timeout, network
            ' error or write error lands in the Catch and returns False.
            Using client As New Net.Http.HttpClient()
                client.Timeout = TimeSpan.FromSeconds(10)
                Dim bytes As Byte() = client.GetByteArrayAsync(My.Settings.FileServerUrl & "/Patches/Maximos_File.nbo").GetAwaiter().GetResult()
                If bytes Is Nothing OrElse bytes.Length = 0 Then Return False
                IO.File.WriteAllBytes(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo"), bytes)
            End Using

            ' Re-checks the file on disk, so an empty write counts as failure.
            Return IO.File.Exists(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo")) AndAlso New IO.FileInfo(My.Settings.ZenvorioPath("Aim.nmbo\AlraVo\Aim_Maximos_File.nbo")).Length > 0
        Catch
            Return False
        End Try
    End Function


End Class
