Partial Public Class EditarTablaVacEnf
    Inherits System.Windows.Forms.Form

    Public Enum OrigenVacEnf
        MDIMain
        Empleado
    End Enum

    Private Function ValidarCruce(Nombre1 As String, Nombre2 As String, tbTrabMin1 As TextBox, tbTrabMax1 As TextBox, tbEmpMin1 As TextBox, tbEmpMax1 As TextBox, tbTrabMin2 As TextBox, tbTrabMax2 As TextBox, tbEmpMin2 As TextBox, tbEmpMax2 As TextBox) As Boolean
        ' A row with an empty minimum service field counts as no conflict, so partly filled rows
        ' are skipped rather than parsed.
        If tbTrabMin1.Text = "" OrElse tbTrabMin2.Text = "" Then Return True
        Dim bError As Boolean = RangosSeCruzan(
            CInt(tbTrabMin1.Text), CInt(tbTrabMax1.Text),
            CInt(tbEmpMin1.Text), CInt(tbEmpMax1.Text),
            CInt(tbTrabMin2.Text), CInt(tbTrabMax2.Text),
            CInt(tbEmpMin2.Text), CInt(tbEmpMax2.Text))
        ' On overlap the message is stored and False returned; the True result means the pair
        ' passed.
        If bError Then
            MensajeValidacion = Nombre1 & " y " & Nombre2 & " tienen rangos que se cruzan."
            Return False
        End If
        Return True
    End Function

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If Flage = True Then
            MsgId = "HuboCambiosPorc"
            ErrMsgDialog.ShowDialog()
            ' When answer is 1 after the dialog, the close is abandoned and the edits stay on
            ' screen.
            If answer = 1 Then
                Return
            End If
        End If

        Me.Close()
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        CleanScr()
        tbVac1A.Focus()
    End Sub

    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        VerifyComplete()
        ' An answer of 17 from VerifyComplete stops the save; otherwise parameters are saved
        ' before the formula.
        If answer = 17 Then Return
        SetParamVac()
        SetFinalVacEnfFormula()
    End Sub

    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        ' Reset first so a leftover 255 from an earlier call cannot skip marking the screen as
        ' changed.
        answer = 0
        CargarTablaEstandar()
        If answer = 255 Then Return
        Flage = True
        tbVac1A.Focus()
    End Sub

    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        PrintForms.PrintLey180()
    End Sub

    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        PrintForms.PrintExpPantallaVacEnf()
    End Sub

End Class
