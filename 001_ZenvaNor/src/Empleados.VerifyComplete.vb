Imports MySqlConnector

Partial Class Empleados

    ''' <summary>
    ''' Checks the employee before it is saved. On the first fault it shows its message and
    ''' leaves answer = 22: code, name and first surname, address (line, town, country, zip),
    ''' 9-digit social security, hire and birth dates, department, at least one hourly rate,
    ''' fund classification, exemption and marital status must be there; a birth date not before
    ''' the hire date (FechaNacMal); for a new employee a code already used (CodigoYaExiste); a
    ''' social security number of another employee (DuplicateEmpSS, valor1 = that code).
    ''' </summary>
    Private Sub VerifyComplete()
        Dim id As String = ""
        Dim ss As String = ParseChar(ParseChar(ParseChar(mNumSS.Text, "-"), " "), "_")
        Dim fIng As String = FechaInvertEp(mFechaIng.Text)
        Dim fNac As String = FechaInvertEp(mFechaNac.Text)
        If tbCodigo.Text.Trim() = "" Then
            id = "EmpFaltaCodigo"
        ElseIf tbNombre.Text.Trim() = "" OrElse tbApePat.Text.Trim() = "" Then
            id = "EmpFaltaNombre"
        ElseIf tbDirP1.Text.Trim() = "" OrElse tbMunP.Text.Trim() = "" OrElse tbPaisP.Text.Trim() = "" OrElse Trim(UltraCombo1.Text) = "" Then
            id = "EmpFaltaDir"
        ElseIf ss.Length <> 9 OrElse Not IsNumeric(ss) Then
            id = "EmpFaltaSS"
        ElseIf fIng = "" Then
            id = "EmpFaltaFecIng"
        ElseIf fNac = "" Then
            id = "EmpFaltaFecNac"
        ElseIf fNac >= fIng Then
            id = "FechaNacMal"
        ElseIf tbDep.Text.Trim() = "" Then
            id = "EmpFaltaDep"
        ElseIf Val(tbTip1.Text) <= 0 AndAlso Val(tbTip2.Text) <= 0 AndAlso Val(tbTip3.Text) <= 0 Then
            id = "EmpFaltaTipoHora"
        ElseIf Not TypeOf cb1.SelectedItem Is ClaFondoItem Then
            id = "EmpFaltaClaFondo"
        ElseIf Not (rb1.Checked OrElse rb2.Checked OrElse rb3.Checked) Then
            id = "EmpFaltaExencion"
        ElseIf Not (CkE1.Checked OrElse CkE2.Checked) Then
            id = "EmpFaltaEstCivil"
        Else
            Using conn As New MySqlConnection(Database.GetMariaDBConnString())
                conn.Open()
                If Not TDat Then
                    Using cmd As New MySqlCommand("SELECT COUNT(*) FROM Empleados WHERE Codigo=@c", conn)
                        cmd.Parameters.AddWithValue("@c", tbCodigo.Text.Trim())
                        If Convert.ToInt64(cmd.ExecuteScalar()) > 0 Then id = "CodigoYaExiste"
                    End Using
                End If
                If id = "" Then
                    Using cmd As New MySqlCommand("SELECT Codigo FROM Empleados WHERE SegSoc=@s AND Codigo<>@c LIMIT 1", conn)
                        cmd.Parameters.AddWithValue("@s", ss)
                        cmd.Parameters.AddWithValue("@c", tbCodigo.Text.Trim())
                        Dim otro As Object = cmd.ExecuteScalar()
                        If otro IsNot Nothing AndAlso Not IsDBNull(otro) Then
                            valor1 = CStr(otro)
                            id = "DuplicateEmpSS"
                        End If
                    End Using
                End If
            End Using
        End If
        If id = "" Then Exit Sub
        MsgId = id
        ShowErrorDialog(Me)
        answer = 22
    End Sub

End Class
