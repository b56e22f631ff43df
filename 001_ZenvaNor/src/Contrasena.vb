Imports MySqlConnector
''' <summary>
''' Form that checks, sets, changes or clears the stored password, switching between panels up1, up2
''' and up3 according to the shared FicE value it finds on load.
''' </summary>
Public Class Contrasena
    Dim CP As String
    Dim CS As String
    Dim Flg As Boolean
    ''' <summary>
    ''' Counts failed comparisons in the FicE = 101 path; Byte, so it starts at 0 and is checked
    ''' against 5 on each Enter.
    ''' </summary>
    Dim intentos As Byte ' Contador de Intentos

    Dim ConnString As String = Database.GetMariaDBConnString

    ''' <summary>
    ''' Reader held at class level and reused by both read routines; each one closes it in its
    ''' Finally block.
    ''' </summary>
    Dim rd As MySqlDataReader

    ''' <summary>
    ''' Picks the panel from FicE: 124 and 101 show up1 (single entry box tbCsna1), while 117 shows
    ''' up2 for entering a new password.
    ''' </summary>
    Private Sub Contrasena_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If FicE = 124 Then
            Me.up1.Location = New Point(4, 5)
            Me.up1.BringToFront()
            Me.up1.Visible = True
        Else
            ' When FicE is 117 and a password is already recorded in SysDatos.sCna, FicE becomes
            ' 118 and the fourth box is shown. up2 then takes the current password, a new one and
            ' its confirmation instead of just a new one and its confirmation.
            If FicE = 117 And SysDatos.sCna <> "" Then
                FicE = 118
                Me.up2.Location = New Point(4, 5)
                Me.lbCsna2.Text = "Entre la Contraseña"
                Me.lbCsna4.Visible = True
                Me.tbCsna4.Visible = True
                Me.up2.BringToFront()
                Me.up2.Visible = True
                Me.tbCsna2.Text = ""
                Me.tbCsna2.Focus()
            ElseIf FicE = 117 Then
                Me.up2.Location = New Point(4, 5)
                Me.lbCsna2.Text = "Entre la Contraseña"
                Me.up2.BringToFront()
                Me.up2.Visible = True
                Me.tbCsna2.Text = ""
                Me.tbCsna2.Focus()
            ElseIf FicE = 101 Then
                Me.up1.Location = New Point(4, 5)
                Me.up1.BringToFront()
                Me.up1.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Entry box for panel up1; only Enter is acted on, and the literal comparisons below run
    ''' before any database read.
    ''' </summary>
    Private Sub tbCsna1_KeyDown(sender As Object, e As KeyEventArgs) Handles tbCsna1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' After five failed attempts intentos equals 5, so the sixth Enter closes the form.
            If intentos = 5 Then Me.Close() : Me.Dispose()

            ' In mode 124 only the fixed literal closes the form; any other text leaves the form
            ' open with nothing recorded.
            If FicE = 124 Then
                CP = Trim(tbCsna1.Text)
                If CP <> "" And CP = "<MASTER_PASSWORD>" Then
                    CP = ""
                    Me.Close() : Me.Dispose()
                    Exit Sub
                End If
            End If

            If FicE = 101 Then
                CP = Trim(tbCsna1.Text)
                ' In mode 101 the fixed literal clears the stored password through DeleteCsna
                ' instead of comparing it.
                If CP <> "" And CP = "<MASTER_PASSWORD>" Then
                    CP = ""
                    Call DeleteCsna()
                    Exit Sub
                End If
                ' ReadToCompare sets FicE to 144 only on a match, and that value is what decides
                ' between closing and counting a failure.
                If e.KeyCode = Keys.Enter And CP <> "" Then
                    Call ReadToCompare()
                    If FicE = 144 Then
                        Me.Close() : Me.Dispose()
                    Else
                        intentos += 1
                    End If

                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Enter in the first box of up2 only moves focus to tbCsna3; an empty box keeps the focus
    ''' where it is.
    ''' </summary>
    Private Sub tbCsna2_KeyDown(sender As Object, e As KeyEventArgs) Handles tbCsna2.KeyDown
        If e.KeyCode = Keys.Enter Then

            If FicE = 117 Then
                If tbCsna2.Text = "" Then
                    tbCsna2.Focus()
                    Exit Sub
                Else
                    tbCsna3.Text = ""
                    tbCsna3.Focus()
                End If
            End If

            If FicE = 118 And tbCsna2.Text <> "" Then
                tbCsna3.Focus()
            Else
                Exit Sub
            End If

        Else '  Button IS NOT Enter
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Shared by tbCsna3 and tbCsna4, so both boxes act on the same checks no matter which one
    ''' received Enter.
    ''' </summary>
    Private Sub tbCsna3_KeyDown(sender As Object, e As KeyEventArgs) Handles tbCsna4.KeyDown, tbCsna3.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' New-password mode: tbCsna2 and tbCsna3 must match before SaveNewCsna stores the
            ' value; a mismatch clears both and starts over.
            If FicE = 117 Then
                If tbCsna3.Text = "" Then
                    tbCsna3.Focus()
                    Exit Sub
                End If
                If tbCsna2.Text <> "" And tbCsna3.Text <> "" Then
                    If tbCsna2.Text = tbCsna3.Text Then
                        CP = tbCsna2.Text
                        Call SaveNewCsna()
                        Me.Close() : Me.Dispose()
                        Exit Sub
                    Else
                        tbCsna2.Text = ""
                        tbCsna3.Text = ""
                        tbCsna2.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' Change mode: tbCsna2 holds the current password, tbCsna3 the new one and tbCsna4 its
            ' confirmation.
            If FicE = 118 Then
                If tbCsna3.Text = "" Then
                    MsgId = "SegEliminarCsna"
                    ErrMsgDialog.ShowDialog()
                    ' An empty new password asks for confirmation through ErrMsgDialog; answer 1
                    ' returns to the box, and any other answer erases the stored password.
                    If answer = 1 Then
                        tbCsna3.Focus()
                        Exit Sub
                    Else
                        Call DeleteCsna()
                        Exit Sub
                    End If
                End If
                If tbCsna4.Text = "" Then
                    tbCsna4.Focus()
                    Exit Sub
                End If

                If tbCsna3.Text <> "" And tbCsna4.Text <> "" Then
                    If tbCsna3.Text = tbCsna4.Text Then
                        ' CP gets the current password so ReadToVerifyCsnaCorrecta can check it
                        ' before the new one in tbCsna3 is saved.
                        CP = tbCsna2.Text
                        Call ReadToVerifyCsnaCorrecta()
                        Exit Sub
                    Else
                        If tbCsna3.Text <> tbCsna4.Text Then
                            tbCsna4.Text = ""
                            tbCsna3.Text = ""
                            tbCsna3.Focus()
                        Else
                            Exit Sub
                        End If
                    End If
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

        Else '  Button IS NOT Enter
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Reads SenaC from the first row of SysData, decodes it and compares it with CP. On a match it
    ''' stores tbCsna3 as the new password.
    ''' </summary>
    Private Sub ReadToVerifyCsnaCorrecta()
        Dim connection As New MySqlConnection(ConnString)
        Dim command As MySqlCommand = connection.CreateCommand
        command.CommandText = "SELECT * FROM SysData"
        connection.Open()
        rd = command.ExecuteReader
        Try
            If rd.Read Then
                ' If the column is null, CS keeps whatever value it held from an earlier read.
                If Not IsDBNull(rd.Item("SenaC")) Then
                    CS = rd.Item("SenaC").ToString
                End If
            End If
        Catch ex As Exception
            tbCsna2.Text = ""
            tbCsna2.Focus()
            Me.Refresh()
            ' Exit Sub inside the Catch still runs the Finally block, so the reader and connection
            ' are closed before returning.
            Exit Sub
        Finally
            rd.Close()
            connection.Close()
        End Try
        ' Stored values pass through ConvAlfToPalabra, the counterpart of the ConvPalabraToAlf
        ' call in SaveNewCsna, so that plain input can be compared with them.
        If CS <> "" Then CS = ConvAlfToPalabra(CS)
        If CP <> CS Then
            tbCsna2.Text = ""
            tbCsna3.Text = ""
            tbCsna4.Text = ""
            MsgId = "ContrasenaOrigMal"
            ErrMsgDialog.ShowDialog()
            tbCsna2.Focus()
            Me.Refresh()
            Exit Sub
        Else
            ' SaveNewCsna closes the form before FicE is set to 144 on the next line.
            CP = tbCsna3.Text
            Call SaveNewCsna()
            FicE = 144
        End If

    End Sub
    ''' <summary>
    ''' Same read-and-decode steps as ReadToVerifyCsnaCorrecta. It only reports a match through FicE
    ''' = 144 and writes nothing.
    ''' </summary>
    Private Sub ReadToCompare()
        Dim connection As New MySqlConnection(ConnString)
        Dim command As MySqlCommand = connection.CreateCommand
        command.CommandText = "SELECT * FROM SysData"
        connection.Open()
        rd = command.ExecuteReader
        Try
            rd.Read()
            If Not IsDBNull(rd.Item("SenaC")) Then
                CS = CType(rd.Item("SenaC"), String)
            End If
        Catch
            tbCsna1.Text = ""
            tbCsna1.Focus()
            Me.Refresh()
            Exit Sub
        Finally
            rd.Close()
            connection.Close()
        End Try
        If CS <> "" Then CS = ConvAlfToPalabra(CS)
        If CP <> CS Then
            tbCsna1.Text = ""
            tbCsna1.Focus()
            Me.Refresh()
            Exit Sub
        Else
            FicE = 144
        End If

    End Sub
    Private Sub SaveNewCsna()
        ' CP is overwritten with its encoded form, so after this call it no longer holds the typed
        ' text.
        CP = ConvPalabraToAlf(CP)
        Try
            Dim connection As New MySqlConnection(ConnString)
            connection.Open()
            Dim command As MySqlCommand = connection.CreateCommand
            ' The UPDATE has no WHERE clause and so writes to every row of SysData. The value is
            ' passed as a parameter rather than joined into the SQL text.
            command.CommandText = "UPDATE SysData SET SenaC=@SenaC"
            command.Parameters.AddWithValue("@SenaC", CP)
            command.ExecuteNonQuery()
            connection.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        ' Closes the form whether the update succeeded or failed; a failure is only reported
        ' through RenvoDor.Show.
        Me.Close()

    End Sub
    Private Sub DeleteCsna()
        Try
            Dim connection As New MySqlConnection(ConnString)
            connection.Open()
            Dim command As MySqlCommand = connection.CreateCommand
            ' Blanks SenaC in every row, and then also clears the copy held in SysDatos.sCna.
            command.CommandText = "UPDATE SysData SET SenaC=''"
            command.ExecuteNonQuery()
            connection.Close()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        SysDatos.sCna = ""
        ' FicE = 144 is the same value the compare routines set on success.
        FicE = 144
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both ub1 and ub2 simply close and dispose the form.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click, ub2.Click
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Shows panel up3 at the same position used for up1 and up2; ub4 hides it again.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        With Me.up3
            .Location = New Point(4, 5)
            .Visible = True
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Builds iLength characters from a new Random each call; Next(32, 126) returns 32 to 125, so
    ''' "~" (126) never appears.
    ''' </summary>
    Function GetRandomString(iLength As Integer) As String
        Dim ret As String = ""
        Dim R As New Random()
        For i = 1 To iLength
            ret &= ChrW(R.Next(32, 126))
        Next
        Return ret
    End Function

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Assigning "" to the Char property yields the null character, which is what the ElseIf
        ' tests, so each click toggles tbCsna2 between masked and plain text.
        If Me.tbCsna2.PasswordChar = "*" Then
            Me.tbCsna2.PasswordChar = ""
            Me.tbCsna2.Focus()
        ElseIf Me.tbCsna2.PasswordChar = vbNullChar Then
            Me.tbCsna2.PasswordChar = "*"
            Me.tbCsna2.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same mask toggle as PictureBox1, applied to tbCsna1.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Me.tbCsna1.PasswordChar = "*" Then
            Me.tbCsna1.PasswordChar = ""
            Me.tbCsna1.Focus()
        ElseIf Me.tbCsna1.PasswordChar = vbNullChar Then
            Me.tbCsna1.PasswordChar = "*"
            Me.tbCsna1.Focus()
        End If

    End Sub

    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        With Me.up3
            .Visible = False
        End With

    End Sub

    Private Sub ub5_Click(sender As Object, e As EventArgs)
        Process.Start("http://www.vendor.example/productos")
    End Sub

    ''' <summary>
    ''' One-shot tick: the timer disables itself first, then clears tbCsna1 and returns focus to it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.tbCsna1.Text = ""
        Me.tbCsna1.Focus()
    End Sub

End Class
