' The helpers both parts compile (this file is also linked into ZenvaNor.vbproj); the rest of AimFunctions is in part 1.
Partial Module AimFunctions

    ''' <summary>
    ''' Shows the message dialog for the MsgId already set, owned by owner, and leaves the
    ''' button chosen in answer (the dialog's buttons set it).
    ''' </summary>
    Public Sub ShowErrorDialog(ByVal owner As Form)
        Using dlg As New ErrMsgDialog
            If owner IsNot Nothing AndAlso owner.Visible AndAlso Not owner.IsDisposed Then
                dlg.ShowDialog(owner)
            Else
                dlg.ShowDialog()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' A name usable as a MariaDB database: accents dropped (ñ becomes n), letters and digits
    ''' kept, every other run of characters made one "_", no "_" at either end, at most 64
    ''' characters. "Mi Compañía, Inc." gives "Mi_Compania_Inc".
    ''' </summary>
    Public Function CleanCompanyName(ByVal nombre As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In QuitarAcentos(If(nombre, ""))
            If (ch >= "a"c AndAlso ch <= "z"c) OrElse (ch >= "A"c AndAlso ch <= "Z"c) OrElse (ch >= "0"c AndAlso ch <= "9"c) Then
                sb.Append(ch)
            ElseIf sb.Length > 0 AndAlso sb(sb.Length - 1) <> "_"c Then
                sb.Append("_"c)
            End If
        Next
        Dim r As String = sb.ToString().Trim("_"c)
        If r.Length > 64 Then r = r.Substring(0, 64).TrimEnd("_"c)
        Return r
    End Function

    ''' <summary>
    ''' A stored date "yyyyMMdd" shown as "MM/dd/yyyy" ("20260315" gives "03/15/2026"). Text that
    ''' is not 8 digits comes back trimmed as it was (so "" stays "").
    ''' </summary>
    Public Function FechaInvertBackE(ByVal fecha As Object) As String
        Dim s As String = If(fecha Is Nothing OrElse IsDBNull(fecha), "", CStr(fecha)).Trim()
        If s.Length <> 8 OrElse Not IsAllDigits(s) Then Return s
        Return s.Substring(4, 2) & "/" & s.Substring(6, 2) & "/" & s.Substring(0, 4)
    End Function

    Friend Function IsAllDigits(ByVal s As String) As Boolean
        If String.IsNullOrEmpty(s) Then Return False
        For Each ch As Char In s
            If ch < "0"c OrElse ch > "9"c Then Return False
        Next
        Return True
    End Function

    ''' <summary>Letters with accents or tilde as plain letters ("Peñuelas" gives "Penuelas").</summary>
    Friend Function QuitarAcentos(ByVal s As String) As String
        Dim d As String = If(s, "").Normalize(System.Text.NormalizationForm.FormD)
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In d
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(ch) <> Globalization.UnicodeCategory.NonSpacingMark Then sb.Append(ch)
        Next
        Return sb.ToString().Normalize(System.Text.NormalizationForm.FormC)
    End Function

End Module
