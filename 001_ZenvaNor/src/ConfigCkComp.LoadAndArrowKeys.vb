Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Gnostice.PDFOne
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc


Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms raises HandleCreated before Load, so ReSize1 is already enabled while Load
    ''' moves the panels.
    ''' </summary>
    Private Sub ConfigCkComp_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        Me.ReSize1.Enabled = True 'Instanciamos el control ReSize        
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, not only the first time, so these
    ''' settings are applied again on each return to the window.
    ''' </summary>
    Private Sub ConfigCkComp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        UseForm = "ConfCkCompr"
        Me.WindowState = FormWindowState.Maximized
        ' ReSize1 is turned off only after the window has been maximized, so it is active during
        ' the first size change and inactive afterwards.
        ReSize1.Enabled = False
        ' Clears the flag here as well, in case the form activates without Load's own reset having
        ' run.
        FlagStart = False
        Me.Cursor = Cursors.Default

    End Sub

    Private WithEvents ScrollTimer As System.Windows.Forms.Timer

    Private Sub ConfigCkComp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FlagStart stays True for the whole of Load and is cleared at its end.
        FlagStart = True

        PanelMainCKs.Left = 3
        ' Puts the check layout 10 pixels below Label38, so the two panels do not overlap.
        PanelMainCKs.Top = Label38.Top + 10

        ' The voucher layout shares the check layout's corner, so only the panel made visible by
        ' the selected mode is seen.
        PanelMainComprobantes.Location = New System.Drawing.Point(PanelMainCKs.Left, PanelMainCKs.Top)

        ' Each border panel sits at 24,41 and its template at 28,45, 4 pixels further in on both
        ' axes, which leaves a 4-pixel frame around the template.
        PanelB1.Location = New System.Drawing.Point(24, 41)
        PanelCk.Location = New System.Drawing.Point(28, 45)

        PanelB2.Location = New System.Drawing.Point(24, 41)
        PanelCompr.Location = New System.Drawing.Point(28, 45)

        ' Both stub templates share the check template's position, so the arrow-key handler relies
        ' on visibility, not location, to tell them apart.
        PanelTal1.Location = New System.Drawing.Point(28, 45)
        PanelTal2.Location = New System.Drawing.Point(28, 45)

        ' The fonts and the label arrays are prepared before either setup routine runs, because
        ' both setup routines work on that state.
        GetFuenteCks()
        CreateLabelArray()
        ' CkOComp False selects check setup and True selects voucher setup. The two separate tests
        ' make exactly one of them run.
        If CkOComp = False Then
            SetChequesDefault()
        End If
        If CkOComp = True Then
            SetComprobantesDefault()
        End If

        ' The window title is set after the template is loaded, so the company name replaces
        ' whatever text the form had at design time.
        Me.Text = FilesDef.SysDatos.sNombrePat 'Carga el nombre de la empresa como titulo de la ventana en la barra de titulo.

        FlagStart = False
    End Sub

    Private Sub SetChequesDefault()
        ub8.Text = "Configurar Comprobantes" 'Le asignamos el titulo del boton para que funcione el cambio de ckecks a comprobantes.
        PanelMainCKs.Visible = True
        ' Check mode resets Ln, Lm and Lz to zero before loading, while voucher mode resets only
        ' Ln.
        Ln = 0
        Lm = 0
        Lz = 0
        rbc1.Checked = True
        rb1.Checked = True
        ' The field configuration is loaded first and the saved check layout second, so values
        ' from the saved layout are applied last.
        LoadCKCamposConf()
        LoadSavedCheck()
    End Sub

    Private Sub SetComprobantesDefault()

        ' The button caption names the other mode, so the same button offers the switch back to
        ' checks.
        ub8.Text = "Configurar Cheques" 'Le asignamos el titulo del boton para que funcione el cambio de ckecks a comprobantes.
        PanelMainComprobantes.Visible = True
        Ln = 0
        ' The order matches check mode: the field configuration is loaded before the saved
        ' voucher.
        LoadComprobanteCamposConf()
        LoadSavedComprobante()

    End Sub

    ''' <summary>
    ''' Handles only Up, Down, Left and Right. For each key the panels are checked in the order
    ''' PanelCk, PanelTal1, PanelTal2, PanelCompr, and only the first visible one has its labels
    ''' moved.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keydata As Keys) As Boolean
        If keydata = Keys.Up Then
            If Me.PanelCk.Visible = True Then
                ' Indexes 0 through 138 are visited, so each label array must hold at least 139
                ' labels by the time an arrow key arrives, or the loop fails.
                For x = 0 To 138
                    ' Pink is what marks a label as selected. Every pink label moves together, so
                    ' several fields can be shifted as a group.
                    If lbNuev(x).BackColor = Color.Pink Then
                        ' Up lowers Top by 3. For example, a label at Top 50 moves to 47 after one
                        ' press and to 44 after two.
                        lbNuev(x).Top = lbNuev(x).Top - 3
                    End If
                Next
                ' Focus goes back to the panel after the move, so the next arrow press is not
                ' taken by another control.
                Me.PanelCk.Focus()
            ElseIf Me.PanelTal1.Visible = True Then
                For x = 0 To 138
                    If lbTal1(x).BackColor = Color.Pink Then
                        lbTal1(x).Top = lbTal1(x).Top - 3
                    End If
                Next
                Me.PanelTal1.Focus()
            ElseIf Me.PanelTal2.Visible = True Then
                For x = 0 To 138
                    If lbTal2(x).BackColor = Color.Pink Then
                        lbTal2(x).Top = lbTal2(x).Top - 3
                    End If
                Next
                Me.PanelTal2.Focus()
            ElseIf Me.PanelCompr.Visible = True Then
                For x = 0 To 138
                    If lbCom(x).BackColor = Color.Pink Then
                        lbCom(x).Top = lbCom(x).Top - 3
                    End If
                Next
                Me.PanelCompr.Focus()
            End If
            '-----------------------------------------------------------------------
        ElseIf keydata = Keys.Down Then
            If PanelCk.Visible = True Then
                For x = 0 To 138
                    If lbNuev(x).BackColor = Color.Pink Then
                        lbNuev(x).Top = lbNuev(x).Top + 3
                    End If
                Next
                Me.PanelCk.Focus()
            ElseIf PanelTal1.Visible = True Then
                For x = 0 To 138
                    If lbTal1(x).BackColor = Color.Pink Then
                        lbTal1(x).Top = lbTal1(x).Top + 3
                    End If
                Next
                Me.PanelTal1.Focus()
            ElseIf PanelTal2.Visible = True Then
                For x = 0 To 138
                    If lbTal2(x).BackColor = Color.Pink Then
                        lbTal2(x).Top = lbTal2(x).Top + 3
                    End If
                Next
                Me.PanelTal2.Focus()
            ElseIf PanelCompr.Visible = True Then
                For x = 0 To 138
                    If lbCom(x).BackColor = Color.Pink Then
                        lbCom(x).Top = lbCom(x).Top + 3
                    End If
                Next
                Me.PanelCompr.Focus()
            End If
            '-----------------------------------------------------------------------
        ElseIf keydata = Keys.Left Then
            If PanelCk.Visible = True Then
                For x = 0 To 138
                    If lbNuev(x).BackColor = Color.Pink Then
                        lbNuev(x).Left = lbNuev(x).Left - 3
                    End If
                Next
                Me.PanelCk.Focus()
            ElseIf PanelTal1.Visible = True Then
                For x = 0 To 138
                    If lbTal1(x).BackColor = Color.Pink Then
                        lbTal1(x).Left = lbTal1(x).Left - 3
                    End If
                Next
                Me.PanelTal1.Focus()
            ElseIf PanelTal2.Visible = True Then
                For x = 0 To 138
                    If lbTal2(x).BackColor = Color.Pink Then
                        lbTal2(x).Left = lbTal2(x).Left - 3
                    End If
                Next
                Me.PanelTal2.Focus()
            ElseIf PanelCompr.Visible = True Then
                For x = 0 To 138
                    If lbCom(x).BackColor = Color.Pink Then
                        lbCom(x).Left = lbCom(x).Left - 3
                    End If
                Next
                Me.PanelCompr.Focus()
            End If
            '-----------------------------------------------------------------------
        ElseIf keydata = Keys.Right Then
            If PanelCk.Visible = True Then
                For x = 0 To 138
                    If lbNuev(x).BackColor = Color.Pink Then
                        lbNuev(x).Left = lbNuev(x).Left + 3
                    End If
                Next
                Me.PanelCk.Focus()
            ElseIf PanelTal1.Visible = True Then
                For x = 0 To 138
                    If lbTal1(x).BackColor = Color.Pink Then
                        lbTal1(x).Left = lbTal1(x).Left + 3
                    End If
                Next
                Me.PanelTal1.Focus()
            ElseIf PanelTal2.Visible = True Then
                For x = 0 To 138
                    If lbTal2(x).BackColor = Color.Pink Then
                        lbTal2(x).Left = lbTal2(x).Left + 3
                    End If
                Next
                Me.PanelTal2.Focus()
            ElseIf PanelCompr.Visible = True Then
                For x = 0 To 138
                    If lbCom(x).BackColor = Color.Pink Then
                        lbCom(x).Left = lbCom(x).Left + 3
                    End If
                Next
                Me.PanelCompr.Focus()
            End If
            '-----------------------------------------------------------------------
        Else
            Return MyBase.ProcessCmdKey(msg, keydata)
        End If
        Return True


    End Function 'ProcessCmdKey

End Class
