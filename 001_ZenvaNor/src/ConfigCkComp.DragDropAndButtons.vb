Option Explicit On
Imports Infragistics.Win

Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

#Region "Move Controls"
    ''' <summary>
    ''' Handles a press on a placed check field: a right-click toggles its pink selection mark, and
    ''' a left-click starts a drag that moves this same label to wherever it is dropped on PanelCk.
    ''' </summary>
    Private Sub lbNuev_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' FlagStart is raised by ub8_Click while it switches between checks and receipts, so every
        ' handler here ignores input until the switch finishes.
        If FlagStart Then Exit Sub

        ' In demo mode, both layout panels are disabled and lbMsj is shown instead of starting a
        ' selection or a drag.
        If Demo = "Si" Then
            PanelCompr.Enabled = False
            PanelCk.Enabled = False
            lbMsj.Visible = True
        Else

            Dim LbL4 As Label = CType(sender, Label)

            ' Tag holds the label's index in lbNuev; lo is shared with PanelCk_DragDrop and
            ' PanelCompr_DragDrop, which reuse it as the target slot while Flgg is True.
            lo = CInt(LbL4.Tag)

            If e.Button = System.Windows.Forms.MouseButtons.Right Then

                ' Pink marks a selected field: a right-click on an unmarked label selects it, and
                ' a right-click on a pink label falls through to the deselection code below.
                If lbNuev(lo).BackColor <> Color.Pink Then

                    ' pmrT = 0 means no reference field has been recorded yet, so only the first
                    ' selection sets the reference top, left, width and origin; e.g. a label with
                    ' Left 40 and Right 160 gives pmrL 40, pmrR 120, pmrO 40.
                    If pmrT = 0 Then
                        pmrT = lbNuev(lo).Top
                        pmrL = lbNuev(lo).Left
                        pmrR = lbNuev(lo).Right - lbNuev(lo).Left
                        pmrO = pmrL
                    End If

                    ' Exiting here keeps the deselection code below from running on a label that
                    ' was just selected.
                    lbNuev(lo).BackColor = Color.Pink
                    SetCkCmdOff()
                    Exit Sub

                ElseIf lbNuev(lo).BackColor = Color.Pink Then

                Else

                    Exit Sub

                End If

                lbNuev(lo).BackColor = Color.FromArgb(225, 253, 208)

                ' All 139 labels (0 to 138) are scanned; while any is still pink, the commands
                ' stay off and the recorded reference is kept.
                For x = 0 To 138

                    If lbNuev(x).BackColor = Color.Pink Then Exit Sub

                Next

                ' With nothing selected, the commands are turned back on and pmrT/pmrL return to
                ' 0, so the next selection records a new reference; pmrR and pmrO are left as they
                ' were.
                SetCkCmdOn()

                pmrT = 0
                pmrL = 0

            Else
                ' LP/TP start at the label's current position; PanelCk_DragOver overwrites them
                ' with the pointer position while the drag is over the panel.
                LP = Me.lbNuev(lo).Left
                TP = Me.lbNuev(lo).Top
                ' Flgg True tells PanelCk_DragDrop to reposition lbNuev(lo) instead of filling the
                ' next free slot Ln.
                Flgg = True
                lbNuev(lo).BackColor = Color.FromArgb(225, 253, 208)
                ' The drag cursor is drawn from the label text in CkFont with its hotspot at
                ' top-left, so the pointer position used as LP/TP becomes the label's top-left
                ' corner on drop.
                GCursorLabel.gText = Trim(LbL4.Text)
                GCursorLabel.gTextAutoFit = gCursorLib.gCursor.eTextAutoFit.SizeCursorToFitText
                GCursorLabel.gHotSpot = ContentAlignment.TopLeft
                GCursorLabel.gTextColor = Color.Black
                GCursorLabel.gFont = CkFont
                GCursorLabel.MakeCursor(True)
                Source = CType(sender, Control)
                ' DoDragDrop blocks until the drop or the cancel; clearing Flgg afterward means a
                ' cancelled drag does not leave the next list drop treated as a move.
                Dim result1 As DragDropEffects = LbL4.DoDragDrop(LbL4.Text, DragDropEffects.Copy)
                Flgg = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Replaces the system drag cursor with the gCursor text image and adds a copy or no-drop
    ''' overlay, depending on whether the target under the pointer accepted Copy.
    ''' </summary>
    Private Sub lbNuev_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)

        If FlagStart Then Exit Sub

        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.Copy

        Else

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.None

        End If

        Cursor.Current = GCursorLabel.gCursor

    End Sub


    ''' <summary>
    ''' Same select-or-move behavior as lbNuev_MouseDown, but for the first stub's labels, with lq
    ''' as the shared index and Flgh as the move flag; a deselected label returns to white.
    ''' </summary>
    Private Sub lbTal1_MouseDown(sender As Object, e As MouseEventArgs)

        If FlagStart Then Exit Sub

        Dim LbL4 As Label = CType(sender, Label)

        lq = CInt(LbL4.Tag)

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            If lbTal1(lq).BackColor <> Color.Pink Then

                ' The pmr reference fields are the same ones the check labels use, so the first
                ' selection on either layout sets them.
                If pmrT = 0 Then
                    pmrT = lbTal1(lq).Top
                    pmrL = lbTal1(lq).Left
                    pmrR = lbTal1(lq).Right - lbTal1(lq).Left
                    pmrO = pmrL
                End If

                lbTal1(lq).BackColor = Color.Pink
                SetCkCmdOff()
                Exit Sub

            ElseIf lbTal1(lq).BackColor = Color.Pink Then

            Else

                Exit Sub

            End If

            lbTal1(lq).BackColor = Color.White

            ' A single pink label left among the 139 stub-one labels keeps the commands off.
            For x = 0 To 138

                If lbTal1(x).BackColor = Color.Pink Then Exit Sub

            Next

            SetCkCmdOn()

            pmrT = 0
            pmrL = 0

        Else
            ' Unlike the check labels, the background is not changed when a drag starts; the
            ' cursor auto-fit mode comes from the TextAutoFit field, not from a fixed value.
            LP = Me.lbTal1(lq).Left
            TP = Me.lbTal1(lq).Top
            Flgh = True
            GCursorLabel.gText = Trim(LbL4.Text)
            GCursorLabel.gTextAutoFit = TextAutoFit
            GCursorLabel.gHotSpot = ContentAlignment.TopLeft
            GCursorLabel.gTextColor = Color.Black
            GCursorLabel.gFont = CkFont
            GCursorLabel.MakeCursor(True)
            Source = CType(sender, Control)
            ' Flgh is cleared after the blocking drag so that a cancelled move does not affect the
            ' next drop.
            Dim result1 As DragDropEffects = LbL4.DoDragDrop(LbL4.Text, DragDropEffects.Copy)
            Flgh = False

        End If

    End Sub

    ''' <summary>
    ''' Draws the gCursor drag image for stub-one moves, with a copy overlay only while the target
    ''' accepts Copy.
    ''' </summary>
    Private Sub lbTal1_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs)

        If FlagStart Then Exit Sub

        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.Copy

        Else

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.None

        End If

        Cursor.Current = GCursorLabel.gCursor

    End Sub

    ''' <summary>
    ''' Select-or-move handler for the second stub's labels, using lr as the shared index and Flgi
    ''' as the move flag; deselection restores white.
    ''' </summary>
    Private Sub lbTal2_MouseDown(sender As Object, e As MouseEventArgs)

        If FlagStart Then Exit Sub

        Dim LbL4 As Label = CType(sender, Label)

        lr = CInt(LbL4.Tag)

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            If lbTal2(lr).BackColor <> Color.Pink Then

                If pmrT = 0 Then
                    pmrT = lbTal2(lr).Top
                    pmrL = lbTal2(lr).Left
                    pmrR = lbTal2(lr).Right - lbTal2(lr).Left
                    pmrO = pmrL
                End If

                lbTal2(lr).BackColor = Color.Pink
                SetCkCmdOff()
                Exit Sub

            ElseIf lbTal2(lr).BackColor = Color.Pink Then

            Else

                Exit Sub

            End If

            lbTal2(lr).BackColor = Color.White

            ' Any remaining pink label in lbTal2 keeps the commands disabled and the reference
            ' fields unchanged.
            For x = 0 To 138

                If lbTal2(x).BackColor = Color.Pink Then Exit Sub

            Next

            SetCkCmdOn()

            pmrT = 0
            pmrL = 0

        Else
            LP = Me.lbTal2(lr).Left
            TP = Me.lbTal2(lr).Top
            Flgi = True
            GCursorLabel.gText = Trim(LbL4.Text)
            GCursorLabel.gTextAutoFit = gCursorLib.gCursor.eTextAutoFit.SizeCursorToFitText
            GCursorLabel.gHotSpot = ContentAlignment.TopLeft
            GCursorLabel.gTextColor = Color.Black
            GCursorLabel.gFont = CkFont
            GCursorLabel.MakeCursor(True)
            Source = CType(sender, Control)
            ' After the blocking drag returns, Flgi is cleared whether or not the drop happened.
            Dim result1 As DragDropEffects = LbL4.DoDragDrop(LbL4.Text, DragDropEffects.Copy)
            Flgi = False

        End If

    End Sub

    ''' <summary>
    ''' Custom drag cursor for stub-two moves, following the same copy/none rule as the other
    ''' feedback handlers.
    ''' </summary>
    Private Sub lbTal2_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs)

        If FlagStart Then Exit Sub

        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.Copy

        Else

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.None

        End If

        Cursor.Current = GCursorLabel.gCursor

    End Sub

    ''' <summary>
    ''' Accepting Copy over the source list keeps the copy cursor while the pointer is still over
    ''' the list.
    ''' </summary>
    Private Sub ListBox1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragOver

        If FlagStart Then Exit Sub

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' Starts dragging the selected field name from the check field list onto whichever check
    ''' layout panel is shown.
    ''' </summary>
    Private Sub Listbox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown

        If FlagStart Then Exit Sub

        ' A click below the last item leaves SelectedIndex at -1, and nothing is dragged.
        If ListBox1.SelectedIndex < 0 Then Exit Sub

        f = Trim(Me.ListBox1.Items(Me.ListBox1.SelectedIndex).ToString())

        If PanelCk.Visible = True Then

            ' The first time one of the four address fields is picked while the check panel shows,
            ' a notice appears and no drag starts; PDir2 then stays True, so later picks drag
            ' normally.
            If (f = "Dirección 2") Or (f = "Ciudad") Or (f = "País") Or (f = "Zona Postal") Then

                If PDir2 = False Then

                    MsgId = "Dir2NoNeeded"

                    ErrMsgDialog.ShowDialog()

                    PDir2 = True

                    Exit Sub

                End If

            End If

        End If

        ' Holding Ctrl sets vx to 1; this handler never sets it back.
        If My.Computer.Keyboard.CtrlKeyDown = True Then vx = 1

        rv = Trim(Me.ListBox1.Items(Me.ListBox1.SelectedIndex).ToString())

        ' rv is assigned before ChangeCampoPrintUnCk runs, so that routine sees the field name
        ' about to be dragged.
        ChangeCampoPrintUnCk()

        GCursorLabel.gText = rv
        GCursorLabel.gTextAutoFit = gCursorLib.gCursor.eTextAutoFit.SizeCursorToFitText
        GCursorLabel.gHotSpot = ContentAlignment.TopLeft
        GCursorLabel.gTextColor = Color.Black
        GCursorLabel.gFont = CkFont
        GCursorLabel.MakeCursor(True)
        Source = CType(sender, Control)

        ' The field name travels as text data; PanelCk_DragDrop reads it back through
        ' DataFormats.Text, and because Flgg is False it lands in the next free slot.
        Dim result As DragDropEffects = ListBox1.DoDragDrop(rv, DragDropEffects.Copy)

    End Sub


    Private Sub ListBox1_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles ListBox1.GiveFeedback

        If FlagStart Then Exit Sub

        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.Copy

        Else

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.None

        End If

        Cursor.Current = GCursorLabel.gCursor

    End Sub

    ''' <summary>
    ''' The drop position is tracked on every DragOver; e.X/e.Y are screen coordinates, e.g. a panel
    ''' whose client origin is at screen (300,200) turns pointer (350,260) into LP 50, TP 60.
    ''' </summary>
    Private Sub PanelCk_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelCk.DragOver

        If FlagStart Then Exit Sub

        e.Effect = DragDropEffects.Copy

        LP = PanelCk.PointToClient(New Point(e.X, e.Y)).X
        TP = PanelCk.PointToClient(New Point(e.X, e.Y)).Y

    End Sub

    ''' <summary>
    ''' Moving with the left button held over the panel background starts a drag that carries an
    ''' empty string.
    ''' </summary>
    Private Sub PanelCk_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelCk.MouseMove

        If FlagStart Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.PanelCk.DoDragDrop("", DragDropEffects.Copy)

        End If

    End Sub


    ''' <summary>
    ''' When a drag enters the panel, PanelTVis takes on PanelTNo's background image, and the drag
    ''' is accepted as a copy.
    ''' </summary>
    Private Sub PanelCk_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelCk.DragEnter

        If FlagStart Then Exit Sub

        PanelTVis.BackgroundImage = PanelTNo.BackgroundImage

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' Places the dropped text on the check layout, either in a new slot or by moving an existing
    ''' label, using the last LP/TP from PanelCk_DragOver.
    ''' </summary>
    Private Sub PanelCk_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelCk.DragDrop

        If FlagStart Then Exit Sub

        ' A new field takes index Ln, which then advances; a moved label keeps its index lo. E.g.
        ' with Ln = 3, a list drop fills lbNuev(3) and Ln becomes 4, while moving lbNuev(1) leaves
        ' Ln at 3.
        If Flgg = False AndAlso e.Data.GetData(DataFormats.Text).ToString = "" Then Exit Sub
        If Flgg = False Then ps = Ln Else ps = lo

        lbNuev(ps).Left = LP
        lbNuev(ps).Top = TP

        b = e.Data.GetData(DataFormats.Text).ToString
        lbNuev(ps).Font = CkFont
        lbNuev(ps).Text = b
        ' Tag is set to the slot index so that lbNuev_MouseDown can find this label again.
        lbNuev(ps).Tag = ps
        lbNuev(ps).AllowDrop = True
        lbNuev(ps).Visible = True
        If Flgg = False Then Ln += 1
        Flgg = False
        ' Flg2 allows ub5 to save, and flagas marks unsaved changes, which ub2, ub8 and ub14 ask
        ' about before discarding.
        Flg2 = True
        flagas = True

    End Sub


    ''' <summary>
    ''' Converts the pointer's screen position into PanelTal1 client coordinates on every DragOver,
    ''' so the last update before the drop is where the label lands.
    ''' </summary>
    Private Sub PanelTal1_DragOver(sender As Object, e As DragEventArgs) Handles PanelTal1.DragOver

        If FlagStart Then Exit Sub

        e.Effect = DragDropEffects.Copy

        LP = PanelTal1.PointToClient(New Point(e.X, e.Y)).X
        TP = PanelTal1.PointToClient(New Point(e.X, e.Y)).Y

    End Sub

    ''' <summary>
    ''' Holding the left button while moving over PanelTal1 starts a drag with empty text.
    ''' </summary>
    Private Sub PanelTal1_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTal1.MouseMove

        If FlagStart Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.PanelTal1.DoDragDrop("", DragDropEffects.Copy)

        End If

    End Sub

    Private Sub PanelTal1_DragEnter(sender As Object, e As DragEventArgs) Handles PanelTal1.DragEnter

        If FlagStart Then Exit Sub

        PanelTVis.BackgroundImage = PanelTNo.BackgroundImage

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' Places the dropped text on the first stub, using counter Lm for new fields and lq for moves,
    ''' as Flgh selects; Tag is set to the slot index.
    ''' </summary>
    Private Sub PanelTal1_DragDrop(sender As Object, e As DragEventArgs) Handles PanelTal1.DragDrop

        If FlagStart Then Exit Sub

        If Flgh = False AndAlso e.Data.GetData(DataFormats.Text).ToString = "" Then Exit Sub
        If Flgh = False Then ps = Lm Else ps = lq

        lbTal1(ps).Left = LP
        lbTal1(ps).Top = TP

        b = e.Data.GetData(DataFormats.Text).ToString
        lbTal1(ps).Font = CkFont
        lbTal1(ps).Text = b
        lbTal1(ps).Tag = ps
        lbTal1(ps).AllowDrop = True
        lbTal1(ps).Visible = True
        If Flgh = False Then Lm += 1
        Flgh = False
        Flg2 = True
        flagas = True

    End Sub

    ''' <summary>
    ''' Tracks the drop point for the second stub in panel client coordinates.
    ''' </summary>
    Private Sub PanelTal2_DragOver(sender As Object, e As DragEventArgs) Handles PanelTal2.DragOver

        If FlagStart Then Exit Sub

        e.Effect = DragDropEffects.Copy

        LP = PanelTal2.PointToClient(New Point(e.X, e.Y)).X
        TP = PanelTal2.PointToClient(New Point(e.X, e.Y)).Y

    End Sub

    Private Sub PanelTal2_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTal2.MouseMove

        If FlagStart Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.PanelTal2.DoDragDrop("", DragDropEffects.Copy)
        End If

    End Sub

    Private Sub PanelTal2_DragEnter(sender As Object, e As DragEventArgs) Handles PanelTal2.DragEnter

        If FlagStart Then Exit Sub

        PanelTVis.BackgroundImage = PanelTNo.BackgroundImage

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' Places the dropped text on the second stub, using counter Lz for new fields and lr for
    ''' moves, as Flgi selects.
    ''' </summary>
    Private Sub PanelTal2_DragDrop(sender As Object, e As DragEventArgs) Handles PanelTal2.DragDrop

        If FlagStart Then Exit Sub

        If Flgi = False AndAlso e.Data.GetData(DataFormats.Text).ToString = "" Then Exit Sub
        If Flgi = False Then ps = Lz Else ps = lr

        lbTal2(ps).Left = LP
        lbTal2(ps).Top = TP

        b = e.Data.GetData(DataFormats.Text).ToString
        lbTal2(ps).Font = CkFont
        lbTal2(ps).Text = b
        lbTal2(ps).Tag = ps
        lbTal2(ps).AllowDrop = True
        lbTal2(ps).Visible = True
        If Flgi = False Then Lz += 1
        Flgi = False
        Flg2 = True
        flagas = True

    End Sub


    Private Sub ListBox2_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox2.DragOver

        If FlagStart Then Exit Sub

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' Starts dragging the selected receipt field name, drawn in ComproFont, toward PanelCompr.
    ''' </summary>
    Private Sub Listbox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox2.MouseDown

        If FlagStart Then Exit Sub

        If ListBox2.SelectedIndex < 0 Then Exit Sub

        GCursorLabel.gText = Trim(Me.ListBox2.Items(Me.ListBox2.SelectedIndex).ToString())
        rv = GCursorLabel.gText
        GCursorLabel.gTextAutoFit = gCursorLib.gCursor.eTextAutoFit.SizeCursorToFitText
        GCursorLabel.gHotSpot = ContentAlignment.TopLeft
        GCursorLabel.gTextColor = Color.Black
        GCursorLabel.gFont = ComproFont
        GCursorLabel.MakeCursor(True)
        Source = CType(sender, Control)
        Dim result As DragDropEffects = ListBox2.DoDragDrop(rv, DragDropEffects.Copy)

    End Sub

    ''' <summary>
    ''' Custom drag cursor for receipt fields, with a copy overlay only when the target accepts
    ''' Copy.
    ''' </summary>
    Private Sub ListBox2_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles ListBox2.GiveFeedback

        If FlagStart Then Exit Sub

        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.Copy

        Else

            GCursorLabel.gEffect = gCursorLib.gCursor.eEffect.None

        End If

        Cursor.Current = GCursorLabel.gCursor

    End Sub

    ''' <summary>
    ''' Tracks the drop point for the receipt layout in PanelCompr client coordinates.
    ''' </summary>
    Private Sub PanelCompr_DragOver(sender As Object, e As DragEventArgs) Handles PanelCompr.DragOver

        If FlagStart Then Exit Sub

        e.Effect = DragDropEffects.Copy

        LP = PanelCompr.PointToClient(New Point(e.X, e.Y)).X
        TP = PanelCompr.PointToClient(New Point(e.X, e.Y)).Y

    End Sub

    Private Sub PanelCompr_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelCompr.MouseMove

        If FlagStart Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.PanelCompr.DoDragDrop("", DragDropEffects.Copy)
        End If

    End Sub

    ''' <summary>
    ''' Entering the receipt panel swaps PanelTcVis's background to PanelTcNo's image.
    ''' </summary>
    Private Sub PanelCompr_DragEnter(sender As Object, e As DragEventArgs) Handles PanelCompr.DragEnter

        If FlagStart Then Exit Sub

        PanelTcVis.BackgroundImage = PanelTcNo.BackgroundImage

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' The receipt layout shares Ln, lo and Flgg with the check layout; ub8_Click resets Ln on each
    ''' mode switch so the receipt slots count from 0.
    ''' </summary>
    Private Sub PanelCompr_DragDrop(sender As Object, e As DragEventArgs) Handles PanelCompr.DragDrop

        If FlagStart Then Exit Sub

        If Flgg = False AndAlso e.Data.GetData(DataFormats.Text).ToString = "" Then Exit Sub
        If Flgg = False Then ps = Ln Else ps = lo

        lbCom(ps).Left = LP
        lbCom(ps).Top = TP

        b = e.Data.GetData(DataFormats.Text).ToString
        lbCom(ps).Font = ComproFont
        lbCom(ps).Text = b
        lbCom(ps).Tag = ps
        lbCom(ps).AllowDrop = True
        lbCom(ps).Visible = True
        ' Flg2 is not set here, so receipt drops do not enable ub5's check save.
        If Flgg = False Then Ln += 1
        Flgg = False
        flagas = True

    End Sub

#End Region

#Region "Ctrls Config"

    ''' <summary>
    ''' Shows only the check panel; Label25 and ub9 belong to the second stub and are hidden.
    ''' </summary>
    Private Sub rb1_Click(sender As Object, e As EventArgs) Handles rb1.Click

        If FlagStart Then Exit Sub

        ' Clicking the option for the panel that is already shown does nothing.
        If PanelCk.Visible Then Exit Sub

        PanelTal1.Visible = False
        PanelTal2.Visible = False
        PanelCk.BringToFront()
        PanelCk.Visible = True
        Label25.Visible = False
        ub9.Visible = False

    End Sub

    ''' <summary>
    ''' Shows only the first stub panel.
    ''' </summary>
    Private Sub rb2_Click(sender As Object, e As EventArgs) Handles rb2.Click

        If FlagStart Then Exit Sub

        If PanelTal1.Visible Then Exit Sub

        PanelCk.Visible = False
        PanelTal2.Visible = False
        PanelTal1.BringToFront()
        PanelTal1.Visible = True
        Label25.Visible = False
        ub9.Visible = False

    End Sub

    ''' <summary>
    ''' Shows only the second stub panel, along with ub9, which copies the first stub's layout onto
    ''' it.
    ''' </summary>
    Private Sub rb3_Click(sender As Object, e As EventArgs) Handles rb3.Click

        If FlagStart Then Exit Sub

        If PanelTal2.Visible Then Exit Sub

        PanelCk.Visible = False
        PanelTal1.Visible = False
        PanelTal2.BringToFront()
        PanelTal2.Visible = True
        Label25.Visible = True
        ub9.Visible = True

    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click

        If FlagStart Then Exit Sub

        ' Loads the built-in check layout and sets Flg2 so that ub5 accepts a save.
        LoadDefaultCkConfAIM()
        Flg2 = True

    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click

        If FlagStart Then Exit Sub

        ' When there are unsaved changes, the user confirms first; an answer of 1 keeps the
        ' layout.
        If flagas Then

            MsgId = "SeguroLimpiarPan"

            ErrMsgDialog.ShowDialog()

            If answer = 1 Then Exit Sub

        End If

        LimpiarPantallaCk()

    End Sub

    ''' <summary>
    ''' Stores the current check layout for preview, sets the preview font from Compdata's check
    ''' font and size, and opens the print dialog in test-check mode through FormToPrint.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click

        valor = "Preview del Cheque Configurado"
        SavePreviewConfCk()
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        FormToPrint = "PrintPruebaCk"
        Imprimir.ShowDialog()

    End Sub

    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click

        ' The file name is built by joining AppDir and "CkDefault.nmpr" directly, so AppDir must
        ' end with a path separator.
        If System.IO.File.Exists(AppDir + "CkDefault" + ".nmpr") = False Then

            MsgId = "NoDefaultExist"
            ErrMsgDialog.ShowDialog()

        Else

            MsgId = "TraerDefault"
            ErrMsgDialog.ShowDialog()

            ' An answer of 1 cancels the load; any other answer replaces the layout and sets Flg2
            ' so it can be saved.
            If answer = 1 Then

                Me.Refresh()
                Exit Sub

            Else

                LoadDefaultCkConf()
                Flg2 = True
                Me.Refresh()

            End If

        End If

    End Sub

    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click

        If FlagStart Then Exit Sub

        ' Saving is refused until a drop or a loaded layout has set Flg2.
        If Flg2 = False Then
            MsgId = "NothingOnTemp"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        SaveCkUsuario()

        ' After a save, cb1 is cleared and both flags are reset, so leaving the screen no longer
        ' asks about unsaved changes.
        cb1.Checked = False
        flagas = False
        MsgId = "ConfCKDone"
        ErrMsgDialog.ShowDialog()
        Flg2 = False

    End Sub

    ''' <summary>
    ''' Clears the selection marks on all three check layouts and turns the commands back on.
    ''' </summary>
    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click

        For x = 0 To 138
            lbNuev(x).BackColor = Color.FromArgb(225, 253, 208)
            lbTal1(x).BackColor = Color.White
            lbTal2(x).BackColor = Color.White
            If PanelCk.Visible Then PanelCk.Focus()
            If PanelTal1.Visible Then PanelTal1.Focus()
            If PanelTal2.Visible Then PanelTal2.Focus()
        Next

        pmrT = 0
        pmrL = 0

        SetCkCmdOn()

    End Sub

    ''' <summary>
    ''' Switches between check mode and receipt mode; the button's own caption decides which mode to
    ''' enter and then names the other mode.
    ''' </summary>
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click

        ' FlagStart stays True through the clearing and loading, so events raised by rbc1.Checked
        ' and the loaders are ignored by the handlers above.
        FlagStart = True

        If flagas = True Then

            MsgId = "SalvarChequeSiNo"
            ErrMsgDialog.ShowDialog()
            ' An answer of 1 aborts the switch and keeps flagas, so the changes are still unsaved
            ' and pressing again asks again.
            If answer = 1 Then
                FlagStart = False
                Exit Sub
            End If

        End If

        ' sender is late-bound here, so the caption is read at run time; "Configurar Cheques"
        ' enters check mode and changes the caption to "Configurar Comprobantes".
        If sender.text = "Configurar Cheques" Then

            CkOComp = False
            Ln = 0
            Lm = 0
            Lz = 0
            ub8.Text = "Configurar Comprobantes"
            rbc1.Checked = True
            ' All four label arrays are cleared before the saved layout for the new mode is
            ' loaded.
            LimpiarPantallaTotal()
            PanelMainComprobantes.Visible = False
            PanelMainCKs.Visible = True
            PanelMainCKs.BringToFront()
            LoadCKCamposConf()
            LoadSavedCheck()
            ListBox1.Focus()

        Else

            CkOComp = True
            Ln = 0
            ub8.Text = "Configurar Cheques"
            LimpiarPantallaTotal()
            PanelMainCKs.Visible = False
            PanelMainComprobantes.Visible = True
            PanelMainComprobantes.BringToFront()
            LoadComprobanteCamposConf()
            LoadSavedComprobante()
            ListBox2.Focus()

        End If

        FlagStart = False
        flagas = False

    End Sub

    ''' <summary>
    ''' Copies each of the 139 first-stub labels' text and position onto the matching second-stub
    ''' label, makes each one visible, and sets Tag to its index for lbTal2_MouseDown.
    ''' </summary>
    Private Sub ub9_Click(sender As Object, e As EventArgs) Handles ub9.Click

        For i = 0 To 138

            lbTal2(i).Text = lbTal1(i).Text
            lbTal2(i).Visible = True
            lbTal2(i).Left = lbTal1(i).Left
            lbTal2(i).Top = lbTal1(i).Top
            lbTal2(i).Tag = i

        Next

        Lz = Lm

        flagas = True

    End Sub

    ''' <summary>
    ''' Loads the built-in receipt layout; Flg2 is not changed.
    ''' </summary>
    Private Sub ub11_Click(sender As Object, e As EventArgs) Handles ub11.Click

        If FlagStart Then Exit Sub

        LoadDefaultComproConfAIM()

    End Sub

    Private Sub ub12_Click(sender As Object, e As EventArgs) Handles ub12.Click

        ' Same existence check as ub4, using "ComproDefault.nmpr" under AppDir.
        If System.IO.File.Exists(AppDir + "ComproDefault" + ".nmpr") = False Then

            MsgId = "NoDefaultExist"
            ErrMsgDialog.ShowDialog()

        Else

            MsgId = "TraerDefault"
            ErrMsgDialog.ShowDialog()

            If answer = 1 Then

                Me.Refresh()
                Exit Sub

            Else

                LoadDefaultComproConf()
                Me.Refresh()

            End If

        End If


    End Sub

    ''' <summary>
    ''' Stores the receipt layout for preview, builds the preview font from Compdata's receipt
    ''' settings, and opens the print dialog in test-receipt mode.
    ''' </summary>
    Private Sub ub13_Click(sender As Object, e As EventArgs) Handles ub13.Click

        valor = "Preview del Comprobante Configurado"
        SavePreviewComprobantes()
        FontDef = New Font(Compdata.ComproFuentes, CSng(Compdata.ComproPitchs))
        FormToPrint = "PrintPruebaCompro"
        Imprimir.ShowDialog()

    End Sub

    Private Sub ub14_Click(sender As Object, e As EventArgs) Handles ub14.Click

        If FlagStart Then Exit Sub

        ' Asks for confirmation before clearing the receipt layout only when there are unsaved
        ' changes.
        If flagas Then

            MsgId = "SeguroLimpiarPan"

            ErrMsgDialog.ShowDialog()

            If answer = 1 Then Exit Sub

        End If

        LimpiarPantallaComprobante()

    End Sub

    ''' <summary>
    ''' Saves the receipt layout without checking Flg2, then clears cb2 and flagas.
    ''' </summary>
    Private Sub ub15_Click(sender As Object, e As EventArgs) Handles ub15.Click

        If FlagStart Then Exit Sub

        SaveComproUsuario()
        cb2.Checked = False
        flagas = False
        MsgId = "ConfComproDone"
        ErrMsgDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' Resets every receipt label to Beige and clears all reference fields, so the next selection
    ''' records a new reference.
    ''' </summary>
    Private Sub ub16_Click(sender As Object, e As EventArgs) Handles ub16.Click

        For x = 0 To 138
            lbCom(x).BackColor = Color.Beige
            PanelCompr.Focus()
        Next

        pmrO = 0
        pmrL = 0
        pmrT = 0
        SetComprCmdOn()

    End Sub

    ''' <summary>
    ''' Resets all four arrays to an empty text, zero position, zero width and Tag 0 without
    ''' changing visibility, and sets every counter back to 0 so new drops fill from index 0.
    ''' </summary>
    Private Sub LimpiarPantallaTotal()

        For i = 0 To 138
            lbNuev(i).Top = 0
            lbNuev(i).Left = 0
            lbNuev(i).Text = ""
            lbNuev(i).Tag = 0
            lbNuev(i).Width = 0
            lbTal1(i).Top = 0
            lbTal1(i).Left = 0
            lbTal1(i).Text = ""
            lbTal1(i).Tag = 0
            lbTal1(i).Width = 0
            lbTal2(i).Top = 0
            lbTal2(i).Left = 0
            lbTal2(i).Text = ""
            lbTal2(i).Tag = 0
            lbTal2(i).Width = 0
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

    ''' <summary>
    ''' Clears only the layout whose option button is checked, and resets only that layout's
    ''' counter.
    ''' </summary>
    Private Sub LimpiarPantallaCk()

        If rb1.Checked Then

            For i = 0 To 138

                lbNuev(i).Top = 0
                lbNuev(i).Left = 0
                lbNuev(i).Text = ""
                lbNuev(i).Tag = 0
                lbNuev(i).Width = 0

            Next

        End If

        If rb2.Checked Then

            For i = 0 To 138

                lbTal1(i).Top = 0
                lbTal1(i).Left = 0
                lbTal1(i).Text = ""
                lbTal1(i).Tag = 0
                lbTal1(i).Width = 0

            Next

        End If

        If rb3.Checked Then

            For i = 0 To 138

                lbTal2(i).Top = 0
                lbTal2(i).Left = 0
                lbTal2(i).Text = ""
                lbTal2(i).Tag = 0
                lbTal2(i).Width = 0

            Next

        End If

        If rb1.Checked Then Ln = 0
        If rb2.Checked Then Lm = 0
        If rb3.Checked Then Lz = 0

    End Sub

#End Region

End Class
