Imports gCursorLib

Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties the voucher layout. Every label is collapsed to zero width at the panel origin, with
    ''' empty text and Tag 0, and then the Ln, Lm and Lz counters are zeroed.
    ''' </summary>
    Private Sub LimpiarPantallaComprobante()

        For i = 0 To 138

            lbCom(i).Top = 0
            lbCom(i).Left = 0
            lbCom(i).Text = ""
            lbCom(i).Tag = 0
            lbCom(i).Width = 0

        Next

        Ln = 0
        Lm = 0
        Lz = 0
    End Sub
    '---------------------------------------------
    '--------------------------------- GRADIENTES Configurar campos de Listados
    Private Sub PanelTVis_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles PanelTVis.GiveFeedback

        ' While FlagStart is True, the drag handlers do nothing, so no cursor, image or label
        ' changes during that time.
        If FlagStart = True Then
            Exit Sub
        End If

        ' Turning off the default cursors is what lets Cursor.Current be replaced. gEffect is 2
        ' when the drag allows Copy and 0 otherwise.
        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            GCursorLabel.gEffect = 2
        Else
            GCursorLabel.gEffect = 0
        End If
        System.Windows.Forms.Cursor.Current = GCursorLabel.gCursor

    End Sub
    Private Sub PanelTVis_DragLeave(sender As Object, e As EventArgs) Handles PanelTVis.DragLeave

        ' Restores the idle image when a drag leaves without dropping, undoing the image set in
        ' DragEnter.
        PanelTVis.BackgroundImage = PanelTNo.BackgroundImage

    End Sub
    Private Sub PanelTVis_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTVis.MouseMove

        If FlagStart = True Then
            Exit Sub
        End If

        If e.Button = MouseButtons.Left Then
            ' DoDragDrop does not return until the drag ends. The empty string payload is never
            ' read, because the drop handler takes its target from lo, lq and lr.
            PanelCk.DoDragDrop("", DragDropEffects.Copy)

        End If
        ' This runs on every mouse move, whether or not a button is held.
        Flg2 = True
    End Sub
    Private Sub PanelTVis_DragEnter(sender As Object, e As DragEventArgs) Handles PanelTVis.DragEnter
        If FlagStart = True Then
            Exit Sub
        End If
        ' Copy is the only effect DoDragDrop offers, so the drop is accepted only if the target
        ' also sets Copy.
        e.Effect = DragDropEffects.Copy
        PanelTVis.BackgroundImage = PanelTInv.BackgroundImage

    End Sub
    Private Sub PanelTVis_DragDrop(sender As Object, e As DragEventArgs) Handles PanelTVis.DragDrop

        If FlagStart = True Then
            Exit Sub
        End If

        ' Hiding marks the label with Text "&&", Top -20 above the visible area and Tag 1299. The
        ' three checks are independent, so every visible layout has its indexed label marked.
        If PanelCk.Visible = True Then
            lbNuev(lo).Text = "&&"
            lbNuev(lo).Top = -20
            lbNuev(lo).Tag = 1299
        End If

        If PanelTal1.Visible = True Then
            lbTal1(lq).Text = "&&"
            lbTal1(lq).Top = -20
            lbTal1(lq).Tag = 1299
        End If

        If PanelTal2.Visible = True Then
            lbTal2(lr).Text = "&&"
            lbTal2(lr).Top = -20
            lbTal2(lr).Tag = 1299
        End If

        flagas = True

    End Sub
    ''' <summary>
    ''' Aligns the left edges of selected labels, where selected means a Pink BackColor. Each pink
    ''' label gets Left = pmrO, and then every label is repainted in its base colour, which clears
    ''' the selection. Picture4 clicks also reach Picture4_Click.
    ''' </summary>
    Private Sub Picture1_Click(sender As Object, e As EventArgs) Handles Picture1.Click, Picture4.Click

        If PanelCk.Visible = True Then
            For i As Integer = 0 To 138

                If lbNuev(i).BackColor = Color.Pink Then
                    lbNuev(i).Left = pmrO
                End If

                ' The base colour is light green on PanelCk and white on the two Tal panels.
                ' SetCkCmdOn runs once per label.
                lbNuev(i).BackColor = Color.FromArgb(225, 253, 208)
                SetCkCmdOn()

            Next i

            pmrT = 0
        Else


            If PanelTal1.Visible = True Then

                For i As Integer = 0 To 138

                    If lbTal1(i).BackColor = Color.Pink Then
                        lbTal1(i).Left = pmrO
                    End If

                    lbTal1(i).BackColor = Color.White
                    SetCkCmdOn()

                Next i

                pmrT = 0
            Else


                If PanelTal2.Visible = True Then

                    For i As Integer = 0 To 138

                        If lbTal2(i).BackColor = Color.Pink Then
                            lbTal2(i).Left = pmrO
                        End If

                        lbTal2(i).BackColor = Color.White
                        SetCkCmdOn()

                    Next i

                    pmrT = 0
                Else


                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Aligns right edges. Setting Left = pmrR + pmrO - Width places the right edge at pmrO + pmrR.
    ''' For example, with pmrO 100, pmrR 80 and Width 50, Left becomes 130 and Right becomes 180.
    ''' </summary>
    Private Sub Picture2_Click(sender As Object, e As EventArgs) Handles Picture2.Click, Picture5.Click

        If PanelCk.Visible = True Then

            For i As Integer = 0 To 138
                If lbNuev(i).BackColor = Color.Pink Then
                    ' Left + pmrR equals Right exactly when Width equals pmrR, so a pink label of
                    ' that width keeps its current Left.
                    i4 = lbNuev(i).Left + pmrR
                    If Not i4 = lbNuev(i).Right Then
                        lbNuev(i).Left = pmrR + pmrO - lbNuev(i).Width
                    End If
                End If

                lbNuev(i).BackColor = Color.FromArgb(225, 253, 208)
                SetCkCmdOn()
            Next i
            pmrT = 0
        Else


            If PanelTal1.Visible = True Then

                For i As Integer = 0 To 138
                    If lbTal1(i).BackColor = Color.Pink Then
                        i4 = lbTal1(i).Left + pmrR
                        If Not i4 = lbTal1(i).Right Then
                            lbTal1(i).Left = pmrR + pmrO - lbTal1(i).Width
                        End If
                    End If

                    lbTal1(i).BackColor = Color.White
                    SetCkCmdOn()
                Next i
                pmrT = 0
            Else


                If PanelTal2.Visible = True Then

                    For i As Integer = 0 To 138
                        If lbTal2(i).BackColor = Color.Pink Then
                            i4 = lbTal2(i).Left + pmrR
                            If Not i4 = lbTal2(i).Right Then
                                lbTal2(i).Left = pmrR + pmrO - lbTal2(i).Width
                            End If
                        End If

                        lbTal2(i).BackColor = Color.White
                        SetCkCmdOn()
                    Next i
                    pmrT = 0
                Else


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives every pink label Top = pmrT. Because pmrT is set to 0 afterwards, a second click with
    ''' no new value moves the selected labels to Top 0.
    ''' </summary>
    Private Sub Picture3_Click(sender As Object, e As EventArgs) Handles Picture3.Click, Picture6.Click
        If PanelCk.Visible = True Then

            For i As Integer = 0 To 138

                If lbNuev(i).BackColor = Color.Pink Then
                    lbNuev(i).Top = pmrT
                End If

                lbNuev(i).BackColor = Color.FromArgb(225, 253, 208)
                SetCkCmdOn()

            Next i

            pmrT = 0
        Else

            If PanelTal1.Visible = True Then

                For i As Integer = 0 To 138

                    If lbTal1(i).BackColor = Color.Pink Then
                        lbTal1(i).Top = pmrT
                    End If

                    lbTal1(i).BackColor = Color.White
                    SetCkCmdOn()

                Next i

                pmrT = 0
            Else

                If PanelTal2.Visible = True Then

                    For i As Integer = 0 To 138

                        If lbTal2(i).BackColor = Color.Pink Then
                            lbTal2(i).Top = pmrT
                        End If

                        lbTal2(i).BackColor = Color.White
                        SetCkCmdOn()

                    Next i
                    pmrT = 0
                Else


                End If
            End If
        End If
    End Sub

    '--------------------------------- GRADIENTES Comprobante
    Private Sub PanelTcVis_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles PanelTcVis.GiveFeedback

        ' Same cursor logic as the cheque drop target, applied to the voucher drag.
        If FlagStart = True Then
            Exit Sub
        End If

        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            GCursorLabel.gEffect = 2
        Else
            GCursorLabel.gEffect = 0
        End If
        System.Windows.Forms.Cursor.Current = GCursorLabel.gCursor


    End Sub
    Private Sub PanelTcVis_DragLeave(sender As Object, e As EventArgs) Handles PanelTcVis.DragLeave
        PanelTcVis.BackgroundImage = PanelTcNo.BackgroundImage
    End Sub

    Private Sub PanelTcVis_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTcVis.MouseMove

        If FlagStart = True Then
            Exit Sub
        End If

        If e.Button = MouseButtons.Left Then
            ' The voucher drag starts from PanelCompr. The drop handler acts on lbCom(lo).
            PanelCompr.DoDragDrop("", DragDropEffects.Copy)

        End If

    End Sub
    Private Sub PanelTcVis_DragEnter(sender As Object, e As DragEventArgs) Handles PanelTcVis.DragEnter
        If FlagStart = True Then
            Exit Sub
        End If
        e.Effect = DragDropEffects.Copy
        PanelTcVis.BackgroundImage = PanelTcInv.BackgroundImage

    End Sub
    '........................
    Private Sub PanelTcVis_DragDrop(sender As Object, e As DragEventArgs) Handles PanelTcVis.DragDrop
        If FlagStart = True Then
            Exit Sub
        End If
        ' Only the voucher labels are marked here. The same Text, Top and Tag marker as the cheque
        ' drop is used, so both layouts recognise hidden fields alike.
        If PanelCompr.Visible = True Then
            lbCom(lo).Text = "&&"
            lbCom(lo).Top = -20
            lbCom(lo).Tag = 1299

        End If
        flagas = True
    End Sub

    ''' <summary>
    ''' Voucher left alignment reads pmrL instead of the pmrO used for cheques, and it restores
    ''' Beige as the base colour.
    ''' </summary>
    Private Sub Picture4_Click(sender As Object, e As EventArgs) Handles Picture4.Click

        If PanelCompr.Visible = True Then

            For i As Integer = 0 To 138

                If lbCom(i).BackColor = Color.Pink Then
                    lbCom(i).Left = pmrL
                End If

                lbCom(i).BackColor = Color.Beige
                SetComprCmdOn()

            Next i
            pmrT = 0
        Else

        End If

    End Sub

    ''' <summary>
    ''' Uses the same right-edge formula and width test as the cheque version, applied to lbCom.
    ''' </summary>
    Private Sub Picture5_Click(sender As Object, e As EventArgs) Handles Picture5.Click

        If PanelCompr.Visible = True Then

            For i As Integer = 0 To 138
                If lbCom(i).BackColor = Color.Pink Then
                    i4 = lbCom(i).Left + pmrR
                    If Not i4 = lbCom(i).Right Then
                        lbCom(i).Left = pmrR + pmrO - lbCom(i).Width
                    End If
                End If

                lbCom(i).BackColor = Color.Beige
                SetComprCmdOn()
            Next i
            pmrT = 0
        Else

        End If
    End Sub

    ''' <summary>
    ''' Sets pink voucher labels to Top = pmrT and resets the colours, calling SetComprCmdOff for
    ''' each label where the other voucher alignments call SetComprCmdOn.
    ''' </summary>
    Private Sub Picture6_Click(sender As Object, e As EventArgs) Handles Picture6.Click
        If PanelCompr.Visible = True Then
            For i As Integer = 0 To 138
                If lbCom(i).BackColor = Color.Pink Then
                    lbCom(i).Top = pmrT
                End If

                lbCom(i).BackColor = Color.Beige
                SetComprCmdOff()

            Next i

            pmrT = 0
        Else

        End If
    End Sub

End Class
