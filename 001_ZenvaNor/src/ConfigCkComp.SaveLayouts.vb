Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

#Region "Global Variables"
#End Region

#Region "Procedimientos y funciones"


    ''' <summary>
    ''' Rebuilds the check layout from CkDefault.nmpr: it clears the screen, shows the check body
    ''' panel, reads a header record and then places each field record on the next free label of the
    ''' part it belongs to. Each label's Tag is set to its array index so that the mouse handlers
    ''' can find it again.
    ''' </summary>
    Private Sub LoadDefaultCkConf()

        LimpiarPantallaTotal()
        PanelCk.Visible = True
        PanelTal1.Visible = False
        PanelTal2.Visible = False

        rb1.Checked = True

        ' i2, i3 and i4 are the next free slots in lbNuev, lbTal1 and lbTal2, so labels fill each
        ' array from index 0 in file order.
        i2 = 0 : i3 = 0 : i4 = 0

        FileInUse = FreeFile()
        FileTemp = AppDir + "CkDefault.nmpr"
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        Try
            ' The first record is a header whose tPos holds the column choice, 1 to 3; any other
            ' value leaves the radio buttons as they were.
            FileGet(FileInUse, CkDatos)
            If CkDatos.tPos = 1 Then rbc1.Checked = True
            If CkDatos.tPos = 2 Then rbc2.Checked = True
            If CkDatos.tPos = 3 Then rbc3.Checked = True

            ' Each remaining record goes to the array picked by EnQueParte, and records with other
            ' values are skipped. For example, parts 1, 1, 2 fill lbNuev(0), lbNuev(1) and
            ' lbTal1(0), leaving i2 = 2 and i3 = 1.
            Do While Not EOF(FileInUse)
                FileGet(FileInUse, CkDatos)
                If CkDatos.EnQueParte = 1 Then
                    lbNuev(i2).Font = CkFont
                    lbNuev(i2).Tag = i2
                    lbNuev(i2).Top = CkDatos.tPos
                    lbNuev(i2).Left = CkDatos.lPos
                    lbNuev(i2).Text = Trim(CkDatos.nCampo)
                    b = Trim(CkDatos.nCampo)
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbNuev(i2).Text = b
                    lbNuev(i2).Visible = True
                    i2 = i2 + 1
                    ' Ln, Lm and Lz count the labels loaded per part, and this method never resets
                    ' them, so calling it again adds to the earlier totals.
                    Ln += 1
                End If
                If CkDatos.EnQueParte = 2 Then
                    lbTal1(i3).Font = CkFont
                    lbTal1(i3).Tag = i3
                    lbTal1(i3).Top = CkDatos.tPos
                    lbTal1(i3).Left = CkDatos.lPos
                    lbTal1(i3).Text = Trim(CkDatos.nCampo)
                    b = Trim(CkDatos.nCampo)
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbTal1(i3).Text = b
                    lbTal1(i3).Visible = True
                    i3 = i3 + 1
                    Lm += 1
                End If
                If CkDatos.EnQueParte = 3 Then
                    lbTal2(i4).Font = CkFont
                    lbTal2(i4).Tag = i4
                    lbTal2(i4).Top = CkDatos.tPos
                    lbTal2(i4).Left = CkDatos.lPos
                    lbTal2(i4).Text = Trim(CkDatos.nCampo)
                    b = Trim(CkDatos.nCampo)
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbTal2(i4).Text = b
                    lbTal2(i4).Visible = True
                    i4 = i4 + 1
                    Lz += 1
                End If
            Loop

            FileClose(FileInUse)

            Me.Refresh()
            ' flagas becomes True only when the whole file has been read without an exception.
            flagas = True

        Catch ex As Exception
            FileClose(FileInUse)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub


    ''' <summary>
    ''' Replaces every row of ComprobanteConf with one row per voucher label, written in index
    ''' order, and then optionally rewrites the voucher default file.
    ''' </summary>
    Private Sub SaveComproUsuario()
        'Recorremos

        sql = "DELETE FROM ComprobanteConf"
        ExecuteSQLCmd(sql)

        Try
            i = 0
            Do
                ' A label whose Tag is 1299 is skipped entirely, including the end check below, so
                ' a skipped label never ends the loop.
                If lbCom(i).Tag = 1299 Then GoTo SigL

                c = Trim(lbCom(i).Text)

                ' Single quotes in the field text are doubled so that the value stays a valid SQL
                ' string literal.
                sql = "INSERT INTO ComprobanteConf (comTPos, comLPos, comNomCampo) " & _
                            "VALUES(" & lbCom(i).Top & "," & lbCom(i).Left & ",'" & Replace(c, "'", "''") & "')"
                ExecuteSQLCmd(sql)

                ' The loop stops when the next label is empty, so the current label is always
                ' written first. With texts in lbCom(0) to lbCom(4) and lbCom(5) empty, exactly
                ' five rows are inserted. The loop never reads past index 139.
                If lbCom(i + 1).Text = "" Then Exit Do
SigL:
                i = i + 1
            Loop Until i > 138

            If cb2.Checked = True Then SaveDefaultConfCompro()

            Exit Sub
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites ckConf from the screen. A 'pos@' row comes first and holds the column choice in
    ''' cksTPos, followed by the check body, stub 1 and stub 2 labels, with cksDondeVa set to 1, 2
    ''' or 3.
    ''' </summary>
    Private Sub SaveCkUsuario()
        'Recorremos

        sql = "DELETE FROM ckConf"
        ExecuteSQLCmd(sql)

        ' If no column radio button is checked, cuy keeps whatever value it held before this call.
        If rbc1.Checked = True Then cuy = 1
        If rbc2.Checked = True Then cuy = 2
        If rbc3.Checked = True Then cuy = 3

        Try
            sql = "INSERT INTO CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) " & _
                               "VALUES(" & cuy & ",0,'pos@',0)"
            ExecuteSQLCmd(sql)

            i = 0
            Do
                If lbNuev(i).Tag = 1299 Then GoTo SigL
                ' The long sample amount shown on screen is stored back as the field name
                ' "Cantidad Alfabética", so the table always holds field names rather than sample
                ' text.
                If lbNuev(i).Text = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100" Then
                    c = "Cantidad Alfabética"
                Else
                    c = Trim(lbNuev(i).Text)
                End If
                sql = "INSERT INTO CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) " &
                               "VALUES(" & lbNuev(i).Top & "," & lbNuev(i).Left & ",'" & Replace(c, "'", "''") & "'," & 1 & ")"
                ExecuteSQLCmd(sql)

                If lbNuev(i + 1).Text = "" Then Exit Do
SigL:
                i = i + 1
            Loop Until i > 138

            i = 0
            Do
                If lbTal1(i).Tag = 1299 Then GoTo SigL1
                If lbTal1(i).Text = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100" Then
                    c = "Cantidad Alfabética"
                Else
                    c = Trim(lbTal1(i).Text)
                End If
                sql = "INSERT INTO CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) " & _
                            "VALUES(" & lbTal1(i).Top & "," & lbTal1(i).Left & ",'" & Replace(c, "'", "''") & "'," & 2 & ")"
                ExecuteSQLCmd(sql)

                If lbTal1(i + 1).Text = "" Then Exit Do
SigL1:
                i = i + 1
            Loop Until i > 138

            i = 0
            Do
                If lbTal2(i).Tag = 1299 Then GoTo SigL2
                If lbTal2(i).Text = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100" Then
                    c = "Cantidad Alfabética"
                Else
                    c = Trim(lbTal2(i).Text)
                End If
                sql = "INSERT INTO CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) " & _
                               "VALUES(" & lbTal2(i).Top & "," & lbTal2(i).Left & ",'" & Replace(c, "'", "''") & "'," & 3 & ")"
                ExecuteSQLCmd(sql)


                If lbTal2(i + 1).Text = "" Then Exit Do
SigL2:
                i = i + 1
            Loop Until i > 138

            ' When cb1 is checked, the same layout is also written to CkDefault.nmpr, which
            ' LoadDefaultCkConf reads.
            If cb1.Checked = True Then SaveDefaultConfCk()

            Exit Sub
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    '####################### NUEVO MODULO DE CONFIGURACION DE PAPEL PLANO #############################33

    Private Sub SaveDefaultConfCompro()

        ' Deletes and recreates ComproDefault.nmpr, then writes one CkDatos record per voucher
        ' label using the same skip and stop rules as SaveComproUsuario. EnQueParte is not
        ' assigned here, so each record carries whatever value the shared buffer last held.
        FileInUse = FreeFile()
        FileTemp = (AppDir + "ComproDefault.nmpr")
        System.IO.File.Delete(FileTemp)
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        i2 = 0
        Try
            i = 0
            Do
                If lbCom(i).Tag = 1299 Then GoTo SigL9

                CkDatos.tPos = lbCom(i).Top
                CkDatos.lPos = lbCom(i).Left
                CkDatos.nCampo = Trim(lbCom(i).Text)
                FilePut(FileInUse, CkDatos)

                If lbCom(i + 1).Text = "" Then Exit Do

                i2 = i2 + 1
SigL9:
                i = i + 1
            Loop Until i > 138

            FileClose(FileInUse)

            Exit Sub
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

    End Sub

    ''' <summary>
    ''' Writes the voucher labels to CkPreview.nmpr in the same record form as the voucher default
    ''' file. SavePreviewConfCk writes the same file name, so whichever runs last decides the
    ''' preview contents.
    ''' </summary>
    Private Sub SavePreviewComprobantes()

        FileInUse = FreeFile()
        FileTemp = (AppDir + "CkPreview.nmpr")
        System.IO.File.Delete(FileTemp)
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        i2 = 0
        Try
            i = 0
            Do
                If lbCom(i).Tag = 1299 Then GoTo SigL9

                CkDatos.tPos = lbCom(i).Top
                CkDatos.lPos = lbCom(i).Left
                CkDatos.nCampo = Trim(lbCom(i).Text)
                FilePut(FileInUse, CkDatos)

                If lbCom(i + 1).Text = "" Then Exit Do

                '################## Agregado para Reporte Matricial ####################

                i2 = i2 + 1

                '########################################################################

SigL9:
                i = i + 1
            Loop Until i > 138

            FileClose(FileInUse)

            Exit Sub
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Writes CkPreview.nmpr in the same layout that LoadDefaultCkConf reads: a header record whose
    ''' tPos is the column choice and whose EnQueParte is 0, then the records for parts 1, 2 and 3.
    ''' </summary>
    Private Sub SavePreviewConfCk()

        FileInUse = FreeFile()
        FileTemp = (AppDir + "CkPreview.nmpr")
        System.IO.File.Delete(FileTemp)
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        i2 = 0
        Try
            ' If no column button is checked, tPos keeps the value left by the last record that
            ' used the buffer.
            If rbc1.Checked = True Then CkDatos.tPos = 1
            If rbc2.Checked = True Then CkDatos.tPos = 2
            If rbc3.Checked = True Then CkDatos.tPos = 3

            CkDatos.lPos = 0
            CkDatos.nCampo = ""
            CkDatos.EnQueParte = 0
            FilePut(FileInUse, CkDatos)

            i = 0
            Do
                If lbNuev(i).Tag = 1299 Then GoTo SigL9

                CkDatos.tPos = lbNuev(i).Top
                CkDatos.lPos = lbNuev(i).Left
                ' Label text is written exactly as displayed; unlike SaveCkUsuario, the sample
                ' amount is not mapped back to its field name here.
                CkDatos.nCampo = Trim(lbNuev(i).Text)
                CkDatos.EnQueParte = 1
                FilePut(FileInUse, CkDatos)

                If lbNuev(i + 1).Text = "" Then Exit Do

                i2 = i2 + 1
SigL9:
                i = i + 1
            Loop Until i > 138

            i = 0
            Do
                If lbTal1(i).Tag = 1299 Then GoTo SigL10

                CkDatos.tPos = lbTal1(i).Top
                CkDatos.lPos = lbTal1(i).Left
                CkDatos.nCampo = Trim(lbTal1(i).Text)
                CkDatos.EnQueParte = 2
                FilePut(FileInUse, CkDatos)

                If lbTal1(i + 1).Text = "" Then Exit Do

SigL10:
                i = i + 1
            Loop Until i > 138

            i = 0
            Do
                If lbTal2(i).Tag = 1299 Then GoTo SigL11

                CkDatos.tPos = lbTal2(i).Top
                CkDatos.lPos = lbTal2(i).Left
                CkDatos.nCampo = Trim(lbTal2(i).Text)
                CkDatos.EnQueParte = 3
                FilePut(FileInUse, CkDatos)

                If lbTal2(i + 1).Text = "" Then Exit Do
                i4 = i4 + 1
SigL11:
                i = i + 1
            Loop Until i > 138

            FileClose(FileInUse)

            Exit Sub
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Same record layout as SavePreviewConfCk but written to CkDefault.nmpr, so the next
    ''' LoadDefaultCkConf shows exactly what was on screen when this ran.
    ''' </summary>
    Private Sub SaveDefaultConfCk()

        FileInUse = FreeFile()
        FileTemp = (AppDir + "CkDefault.nmpr")
        System.IO.File.Delete(FileTemp)
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        i2 = 0
        Try
            If rbc1.Checked = True Then CkDatos.tPos = 1
            If rbc2.Checked = True Then CkDatos.tPos = 2
            If rbc3.Checked = True Then CkDatos.tPos = 3

            CkDatos.lPos = 0
            CkDatos.nCampo = ""
            CkDatos.EnQueParte = 0
            FilePut(FileInUse, CkDatos)

            i = 0
            Do
                If lbNuev(i).Tag = 1299 Then GoTo SigL9

                CkDatos.tPos = lbNuev(i).Top
                CkDatos.lPos = lbNuev(i).Left
                CkDatos.nCampo = Trim(lbNuev(i).Text)
                CkDatos.EnQueParte = 1
                FilePut(FileInUse, CkDatos)

                If lbNuev(i + 1).Text = "" Then Exit Do

                i2 = i2 + 1
SigL9:
                i = i + 1
            Loop Until i > 138

            i = 0
            Do
                If lbTal1(i).Tag = 1299 Then GoTo SigL10

                CkDatos.tPos = lbTal1(i).Top
                CkDatos.lPos = lbTal1(i).Left
                CkDatos.nCampo = Trim(lbTal1(i).Text)
                CkDatos.EnQueParte = 2
                FilePut(FileInUse, CkDatos)

                If lbTal1(i + 1).Text = "" Then Exit Do

SigL10:
                i = i + 1
            Loop Until i > 138

            i = 0
            Do
                If lbTal2(i).Tag = 1299 Then GoTo SigL11

                CkDatos.tPos = lbTal2(i).Top
                CkDatos.lPos = lbTal2(i).Left
                CkDatos.nCampo = Trim(lbTal2(i).Text)
                CkDatos.EnQueParte = 3
                FilePut(FileInUse, CkDatos)

                If lbTal2(i + 1).Text = "" Then Exit Do
                i4 = i4 + 1
SigL11:
                i = i + 1
            Loop Until i > 138

            FileClose(FileInUse)

            Exit Sub
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

    End Sub

    ''' <summary>
    ''' While any check label is marked for alignment, the command panel ignores the mouse and the
    ''' alignment panel is shown. SetCkCmdOn reverses both.
    ''' </summary>
    Private Sub SetCkCmdOff()
        PanelCmd.Enabled = False 'Si es 0 para que no haga nada con el Mouse
        PanelAlinOn.Visible = True
    End Sub

    Private Sub SetCkCmdOn()
        PanelCmd.Enabled = True
        PanelAlinOn.Visible = False
    End Sub

    ''' <summary>
    ''' Voucher counterpart of SetCkCmdOff and SetCkCmdOn, used by lbCom_MouseDown.
    ''' </summary>
    Private Sub SetComprCmdOff()
        PanelCmdC.Enabled = False 'Si es 0 para que no haga nada con el Mouse
        PanelAlinCOn.Visible = True
    End Sub

    Private Sub SetComprCmdOn()
        PanelCmdC.Enabled = True
        PanelAlinCOn.Visible = False
    End Sub


#End Region


#Region " Mouse "

    ''' <summary>
    ''' A right click toggles a voucher label's alignment mark (Pink marked, Beige unmarked), while
    ''' any other button starts dragging the label. Nothing happens while FlagStart is True.
    ''' </summary>
    Private Sub lbCom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If FlagStart = True Then Exit Sub

        Dim l As Label = CType(sender, Label)
        ' Tag holds the label's index in lbCom, as set when the labels are filled.
        lo = CType(l.Tag, Integer)

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If lbCom(lo).BackColor <> Color.Pink Then
                ' pmrT = 0 means no reference label has been taken yet, so the first label marked
                ' supplies the reference values. For a label with Left 40 and Right 160, pmrL and
                ' pmrO become 40 and pmrR becomes 120.
                If pmrT = 0 Then
                    pmrT = lbCom(lo).Top
                    pmrL = lbCom(lo).Left
                    pmrR = lbCom(lo).Right - lbCom(lo).Left
                    pmrO = pmrL
                End If
                lbCom(lo).BackColor = Color.Pink

                SetComprCmdOff()

            ElseIf lbCom(lo).BackColor = Color.Pink Then

                lbCom(lo).BackColor = Color.Beige

                Dim i As Integer

                ' If any label in 0 to 138 is still pink, the method exits and the command panel
                ' stays disabled. Only after the last mark is removed are the commands restored
                ' and pmrT and pmrL cleared; pmrR and pmrO keep their values.
                For i = 0 To 138

                    If lbCom(i).BackColor = Color.Pink Then Exit Sub

                Next

                SetComprCmdOn()

                pmrT = 0
                pmrL = 0

            End If

            Exit Sub

        End If

        ' LP and TP keep the label's position from before the drag. The conversion to Int16 throws
        ' an OverflowException if Left or Top lies outside -32768 to 32767.
        LP = CType(lbCom(lo).Left, Int16)
        TP = CType(lbCom(lo).Top, Int16)

        Flgg = True
        ' Starting a drag turns the label Beige, which clears its pink mark without changing the
        ' pmr values or the panels.
        lbCom(lo).BackColor = Color.Beige

        ' The drag cursor is drawn from the label's own text in the voucher font, with the hotspot
        ' at the top left so that the cursor point matches the label's corner.
        With GCursorLabel
            .gText = Trim(l.Text)
            .gTextAutoFit = gCursorLib.gCursor.eTextAutoFit.BothAuto
            .gHotSpot = System.Drawing.ContentAlignment.TopLeft
            .gTextColor = Color.Black
            .gFont = ComproFont
            .MakeCursor(True)
        End With

        Source = CType(sender, Control)
        ' DoDragDrop does not return until the drop ends, so Flgg is True for the whole drag. The
        ' data passed along is the label text, with Copy as the only allowed effect.
        l.DoDragDrop(l.Text, DragDropEffects.Copy)

        Flgg = False

    End Sub

    ''' <summary>
    ''' Replaces the default drag cursors with the gCursor image, showing the Pull effect while the
    ''' target accepts a copy and no effect otherwise.
    ''' </summary>
    Private Sub lbCom_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)
        If FlagStart Then Exit Sub
        e.UseDefaultCursors = False
        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.Pull
        Else
            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.[Nothing]
        End If
        System.Windows.Forms.Cursor.Current = GCursorLabel.gCursor
    End Sub

#End Region

End Class
