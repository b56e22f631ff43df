Imports System
Imports System.Data.Odbc
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Math

Imports Excel = Microsoft.Office.Interop.Excel
Imports Infragistics.Win

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one employee's values from the e-prefixed fields across columns A to AL of the row
    ''' numbered by i3, then moves to the next row and advances ProgressBar2 by one step.
    ''' </summary>
    Private Sub SetOneLineInExcel()

        ' Lets the form repaint and handle input between rows while a long export runs.
        System.Windows.Forms.Application.DoEvents()
        Try
            ' The value in i3 is appended to each column letter, so "A" & 5 addresses cell A5 and
            ' every write in this call lands on the same row.
            oSheet.Range("A" & i3, Missing.Value).Value = eCodigo
            ' Column B gets "X" only when ib equals 1; otherwise the cell is not written at all.
            If ib = 1 Then oSheet.Range("B" & i3, Missing.Value).Value = "X"
            oSheet.Range("C" & i3, Missing.Value).Value = eNombre
            oSheet.Range("D" & i3, Missing.Value).Value = eInicial
            oSheet.Range("E" & i3, Missing.Value).Value = eApelPat
            oSheet.Range("F" & i3, Missing.Value).Value = eApelMat
            oSheet.Range("G" & i3, Missing.Value).Value = eDir1
            oSheet.Range("H" & i3, Missing.Value).Value = eDir2
            oSheet.Range("I" & i3, Missing.Value).Value = eCiudad
            oSheet.Range("J" & i3, Missing.Value).Value = ePais
            ' The ZIP code goes through AimFunctions.ZipChange first, and c holds the result only
            ' until column K is written.
            c = AimFunctions.ZipChange(eZipCode)
            oSheet.Range("K" & i3, Missing.Value).Value = c
            oSheet.Range("L" & i3, Missing.Value).Value = eSegSoc
            oSheet.Range("M" & i3, Missing.Value).Value = eEstCiv
            oSheet.Range("N" & i3, Missing.Value).Value = eDepen
            oSheet.Range("O" & i3, Missing.Value).Value = eExenc
            oSheet.Range("P" & i3, Missing.Value).Value = eTieSer
            oSheet.Range("Q" & i3, Missing.Value).Value = eTelVoz
            oSheet.Range("R" & i3, Missing.Value).Value = eTelExt
            oSheet.Range("S" & i3, Missing.Value).Value = eTelEme
            oSheet.Range("T" & i3, Missing.Value).Value = eEmail
            oSheet.Range("U" & i3, Missing.Value).Value = eClaFondo
            oSheet.Range("V" & i3, Missing.Value).Value = eFechaIng
            oSheet.Range("W" & i3, Missing.Value).Value = eFechaNac
            oSheet.Range("X" & i3, Missing.Value).Value = eFechaCese
            oSheet.Range("Y" & i3, Missing.Value).Value = eFechaVac
            oSheet.Range("Z" & i3, Missing.Value).Value = eFechaEnf
            oSheet.Range("AA" & i3, Missing.Value).Value = eDepartam
            ' A project value of exactly "&SNP" becomes an empty cell; any other value is copied
            ' as is, and c is reused here as scratch.
            If eProyecto = "&SNP" Then c = "" Else c = eProyecto
            oSheet.Range("AB" & i3, Missing.Value).Value = c
            ' Same rule for the category: exactly "&SNC" becomes an empty cell.
            If eCategori = "&SNC" Then c = "" Else c = eCategori
            oSheet.Range("AC" & i3, Missing.Value).Value = c
            oSheet.Range("AD" & i3, Missing.Value).Value = ePuesto
            oSheet.Range("AE" & i3, Missing.Value).Value = eLicencia
            oSheet.Range("AF" & i3, Missing.Value).Value = eTipoHor1
            oSheet.Range("AG" & i3, Missing.Value).Value = eTipoHor2
            oSheet.Range("AH" & i3, Missing.Value).Value = eTipoHor3
            oSheet.Range("AI" & i3, Missing.Value).Value = eSueldSem
            oSheet.Range("AJ" & i3, Missing.Value).Value = eSuelBSem
            oSheet.Range("AK" & i3, Missing.Value).Value = eSueldQui
            oSheet.Range("AL" & i3, Missing.Value).Value = eSueldMen
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        Finally
            ' The row and the progress bar advance even if a write throws, so the next call
            ' always writes to a new row.
            i3 = i3 + 1
            ProgressBar2.PerformStep()
        End Try

    End Sub

    Private Sub tbTip1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTip1.Validated

        ' Val reads the leading number and ignores the rest, so "1.5" becomes "1.500000", "2abc"
        ' becomes "2.000000", and non-numeric text becomes "0.000000"; an empty box stays empty.
        If tbTip1.Text <> "" Then tbTip1.Text = Format(Val(tbTip1.Text), "0.000000")

    End Sub

    Private Sub tbTip2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTip2.Validated

        If tbTip2.Text <> "" Then tbTip2.Text = Format(Val(tbTip2.Text), "0.000000")

    End Sub

    Private Sub tbTip3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTip3.Validated

        If tbTip3.Text <> "" Then tbTip3.Text = Format(Val(tbTip3.Text), "0.000000")

    End Sub
    Private Sub tbMunP_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tbMunP.KeyUp

        ' Tab and Enter are skipped here because tbMunP_KeyDown handles them.
        If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.Enter Then Return

        ' Refills the ZIP code combo on every other key release, using the trimmed city text.
        AimFunctions.FillZipCodes(UltraCombo1, tbMunP.Text.Trim())

    End Sub

    Private Sub tbMunP_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tbMunP.KeyDown

        ' Reacts only to Tab or Enter; every other key passes through.
        If e.KeyCode <> Keys.Tab AndAlso e.KeyCode <> Keys.Enter Then Return

        Dim zipCnt As Integer = AimFunctions.FillZipCodes(UltraCombo1, tbMunP.Text.Trim())
        ' With exactly one match, that ZIP is selected and a Tab is sent to move focus on; with
        ' several, the combo gets focus and opens, and the key press is suppressed; with no match,
        ' the key behaves normally.
        If zipCnt = 1 Then
            UltraCombo1.ActiveRow = UltraCombo1.Rows(0)
            SendKeys.Send("{TAB}")
        ElseIf zipCnt > 1 Then
            UltraCombo1.Focus()
            UltraCombo1.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.Dropdown)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub tbMunP_Leave(sender As System.Object, e As System.EventArgs) Handles tbMunP.Leave
        ' Runs when focus leaves the city box; a blank or all-space city leaves the country
        ' unchanged.
        Dim cityName As String = Trim(tbMunP.Text)
        If cityName = "" Then Exit Sub

        ' Compares the trimmed city with each trimmed autocomplete entry, ignoring case, so " san
        ' juan " matches "San Juan". The first match sets the country to "PR"; with no match the
        ' country is left as it was.
        For Each s As String In tbMunP.AutoCompleteCustomSource
            If String.Equals(Trim(s), cityName, StringComparison.OrdinalIgnoreCase) Then
                tbPaisP.Text = "PR"
                Exit For
            End If
        Next
    End Sub

End Class
