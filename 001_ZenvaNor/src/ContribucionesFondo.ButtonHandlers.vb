Partial Public Class ContribucionesFondo

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' A value of 255 in the shared answer field stops the print; it is reset to 0 so the next
        ' click does not inherit it.
        VerifyComplete()
        If answer = 255 Then
            answer = 0
            Exit Sub
        End If

        ' This message is shown when either signer option below has a blank field.
        MsgId = "PlanSSInfoFirma"

        If rbF1.Checked Then
            ' Trim turns a whitespace-only entry into an empty string, which VB treats as equal to
            ' Nothing, so blank entries also fail.
            If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If rbF2.Checked Then
            If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If rbE2.Checked Then
            MsgId = "NoExistNumPTin"
            ' Both a database null and a blank value count as a missing preparer number.
            If IsDBNull(DatosPrep.EspPTIN) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            If Trim(DatosPrep.EspPTIN) = "" Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' Parameters are set before printing, which uses them.
        SetParamVariable()
        PrintFondo2022(Me)

        tbDism01.Focus()

    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' The parent is read before Dispose so the main screen can still be restored afterward.
        Dim MyParent As MdiMain = CType(Me.MdiParent, MdiMain)
        Me.Dispose()
        MyParent.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        MsgId = "SeguroCopiarPla"
        ErrMsgDialog.ShowDialog()
        ' An answer of 0 means the user declined the copy.
        If answer = 0 Then Exit Sub

        CopiarPlanillaPrevia()
        Exit Sub

    End Sub

    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        Panel1.AutoScrollPosition = New System.Drawing.Point(0, 0)
        Exit Sub
    End Sub

    Private Sub ub5_Leave(sender As Object, e As EventArgs) Handles ub5.Leave
        ' Leaving this button scrolls the panel back to the top and moves focus to the policy
        ' number.
        Panel1.AutoScrollPosition = New System.Drawing.Point(0, 0)
        mNumPol.Focus()
        Exit Sub
    End Sub

    Private Sub ub6_Click(sender As Object, e As EventArgs)
        ' The Imprimir dialog is given these shared values.
        valor = "Planilla del Fondo"

        FormToPrint = "PrintFondo"
        Imprimir.ShowDialog()
        Exit Sub
    End Sub

    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        MsgId = "ExpInfoAdicFondo"
        ShowErrorDialog(Me)
        tbDism01.Focus()
    End Sub

    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        ' This only hides the panel and does not dispose it.
        Panel2.Visible = False

    End Sub

    Private Sub ub9_Click(sender As Object, e As EventArgs) Handles ub9.Click
        PrintListaSinClasificacion()

    End Sub

End Class
