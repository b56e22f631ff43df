Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Gnostice.PDFOne
Imports ZenvaNor.Reportes
Imports Ionic.Zip
Partial Public Class EmpleadosMostrarDatos
    Inherits System.Windows.Forms.Form


    Private Sub MostrarDatosEmp_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs every time the form gains focus, not only once, so it re-maximizes, re-ticks the option
    ''' boxes, refills the code list through FillListBox and resets the three displayed codes and
    ''' the grids from the top of the list each time. A list left empty skips the display but still
    ''' restores the cursor, caption and focus.
    ''' </summary>
    Private Sub MostrarDatosEmp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized
        lbCodigos.Height = 700
        lbCodigos.ColumnWidth = 300
        lbCodigos.BringToFront()
        SetPagosAdicCks()
        FillListBox()
        If lbCodigos.Items.Count > 0 Then
            ' Takes the first three codes; with fewer codes a later slot repeats the one before
            ' it. With two codes A and B this gives Codigo1 = A, Codigo2 = B, Codigo3 = B and i6 =
            ' Min(2, 1) = 1, the index of the last distinct code taken.
            Codigo1 = lbCodigos.Items(0)
            If lbCodigos.Items.Count > 1 Then Codigo2 = lbCodigos.Items(1) Else Codigo2 = Codigo1
            If lbCodigos.Items.Count > 2 Then Codigo3 = lbCodigos.Items(2) Else Codigo3 = Codigo2
            i6 = Math.Min(2, lbCodigos.Items.Count - 1)
            ShowDatosEmpleados()
        End If
        Me.Cursor = Cursors.Default
        Me.Text = sysDatos.sNombrePat
        tbCodigos.Focus()
    End Sub

    ''' <summary>
    ''' Sets up both grids and fills the code list once with FillLbCodigos, then picks the first
    ''' three codes the same way Activated does.
    ''' </summary>
    Private Sub MostrarDatosEmp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDatosEmpGrid()
        SetDatosEmpGrid2()
        ' Puts the drop-down list 25 pixels below the top of the search box, so it opens just
        ' under the box.
        lbCodigos.Location = New Point(tbCodigos.Left, tbCodigos.Top + 25)
        ' Works together with PreviewKeyDown, which marks Tab as an input key, so that Tab can
        ' commit a code in KeyDown.
        tbCodigos.AcceptsTab = True
        tbCodigos.Multiline = False
        UltraGrid2.Top = 5
        UltraGrid2.Left = 2100
        Panel5.Top = 50
        ' Centers Panel5 across the width of MdiMain.
        Panel5.Left = (MdiMain.Width - Panel5.Width) / 2
        FillLbCodigos()
        ' With no active codes, Codigo1, Codigo2, Codigo3 and i6 are left as they were.
        If lbCodigos.Items.Count = 0 Then Exit Sub
        Codigo1 = lbCodigos.Items(0)
        If lbCodigos.Items.Count > 1 Then Codigo2 = lbCodigos.Items(1) Else Codigo2 = Codigo1
        If lbCodigos.Items.Count > 2 Then Codigo3 = lbCodigos.Items(2) Else Codigo3 = Codigo2
        i6 = Math.Min(2, lbCodigos.Items.Count - 1)

    End Sub

    ''' <summary>
    ''' Only ever ticks a box when its company setting is on and never clears one. Because Activated
    ''' calls this on every activation, a box ticked earlier stays ticked even if its setting is off
    ''' now.
    ''' </summary>
    Private Sub SetPagosAdicCks()
        If Compdata.aTipoHora3 Then ck01.Checked = True
        If Compdata.aDedFija2 Then ck02.Checked = True
        If Compdata.aDedFija3 Then ck03.Checked = True
        If Compdata.aPagTrib2 Then ck04.Checked = True
        If Compdata.aPagTrib3 Then ck05.Checked = True
        If Compdata.aPagNoTrib2 Then ck06.Checked = True
        If Compdata.aPagNoTrib3 Then ck07.Checked = True
        If Compdata.aPlanCua2 Then ck08.Checked = True
        If Compdata.aPlanCua3 Then ck09.Checked = True
        If Compdata.aPlanNoCua Then ck10.Checked = True
        If Compdata.aExenConc Then ck11.Checked = True
        If Compdata.aHorasVac Then ck12.Checked = True
        If Compdata.aHorasEnf Then ck13.Checked = True
        If Compdata.aPorcRet Then ck14.Checked = True
        If Compdata.aCantRet Then ck15.Checked = True
        If Compdata.aEmpAgric Then ck16.Checked = True
        If Compdata.aEmpParci Then ck17.Checked = True
        If Compdata.aCustCom Then ck18.Checked = True
        If Compdata.aVeteran Then ck19.Checked = True
        If Compdata.aRetSCho Then ck20.Checked = True
    End Sub


    ''' <summary>
    ''' Any typed character opens the list, so the matches can be seen while typing.
    ''' </summary>
    Private Sub tbCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCodigos.KeyPress
        lbCodigos.Visible = True
    End Sub

    Private Sub tbCodigos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles tbCodigos.PreviewKeyDown
        ' Without this, Tab would move focus away and never reach tbCodigo_KeyDown.
        If e.KeyCode = Keys.Tab Then e.IsInputKey = True
    End Sub
    ''' <summary>
    ''' Enter or Tab commits the highlighted code. It records the code's index in i and the code in
    ''' cog and CodigoEnUso, then suppresses the key so no character or beep follows. Next it calls
    ''' SetCodigoToShow and closes the search by clearing the text and hiding the list.
    ''' </summary>
    Private Sub tbCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbCodigos.KeyDown
        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Tab Then Exit Sub
        ' With nothing highlighted, the key is ignored and nothing changes.
        If lbCodigos.SelectedIndex < 0 Then Exit Sub
        i = lbCodigos.SelectedIndex
        cog = lbCodigos.SelectedItem.ToString
        CodigoEnUso = cog
        e.SuppressKeyPress = True
        SetCodigoToShow()
        tbCodigos.Text = ""
        lbCodigos.Visible = False
    End Sub
    ''' <summary>
    ''' Runs after every key. Arrow keys move the highlight using the shared counter i. Any other
    ''' key re-runs the prefix search on the current text.
    ''' </summary>
    Private Sub tbCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbCodigos.KeyUp
        If lbCodigos.Items.Count - 1 > -1 Then
            lbCodigos.SetSelected(0, False)
        End If
        ' Down steps i forward and clamps it at the last index. With 5 codes and i = 3, i becomes
        ' 4, which fails the test i < 4, so index 4 is selected through the clamp branch.
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up) And lbCodigos.Items.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Down Then
            i += 1
            If i < lbCodigos.Items.Count - 1 Then
                lbCodigos.SetSelected(i, True)
                cog = lbCodigos.SelectedItem
            Else
                i = lbCodigos.Items.Count - 1
                lbCodigos.SetSelected(i, True)
            End If
            Exit Sub
        End If

        ' Up steps i back and clamps it at index 0.
        If e.KeyCode = Keys.Up Then
            i -= 1
            If i > -1 Then
                lbCodigos.SetSelected(i, True)
                cog = lbCodigos.SelectedItem
            Else
                i = 0
                lbCodigos.SetSelected(i, True)
            End If
            Exit Sub
        End If
        ' Clearing the text leaves no code highlighted, because item 0 was already deselected
        ' above.
        If tbCodigos.Text = "" Then Exit Sub
        If lbCodigos.Items.Count > 0 Then lbCodigos.SetSelected(0, False)
        valx = Len(tbCodigos.Text)
        If lbCodigos.Items.Count - 1 > -1 Then

            ' Scans the list in order and highlights the first code that starts with the typed
            ' text, ignoring case. For example, with codes A10 and B20, typing "b" selects index
            ' 1. Because i is the same field the arrows use, the arrow keys carry on from the
            ' match. With no match, cog is emptied and the loop leaves i at Items.Count.
            For i = 0 To lbCodigos.Items.Count - 1
                lbCodigos.SetSelected(i, False)
                c = lbCodigos.Items(i).ToString
                If c.StartsWith(tbCodigos.Text, StringComparison.OrdinalIgnoreCase) = True Then
                    lbCodigos.SetSelected(i, True)
                    cog = c
                    Exit Sub
                End If
            Next
            cog = ""
        End If
    End Sub
    ''' <summary>
    ''' Hiding the list wipes the typed text, so the next search starts from nothing.
    ''' </summary>
    Private Sub lbCodigos_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbCodigos.VisibleChanged
        If lbCodigos.Visible = False Then tbCodigos.Text = ""
    End Sub

    ''' <summary>
    ''' Copies the first TotEmpActive entries of ConActiveList into the list. i2 always moves in
    ''' step with i, so both index the same entry.
    ''' </summary>
    Private Sub FillLbCodigos()
        i2 = 0
        lbCodigos.Items.Clear()
        For i = 0 To TotEmpActive - 1
            lbCodigos.Items.Add(ConActiveList(i2))
            i2 += 1
        Next
        ' Sizes the list only when it has items. It passes the first code to ResizelbDepList, then
        ' sets the height from the item count.
        If lbCodigos.Items.Count - 1 > -1 Then
            b = lbCodigos.Items(0).ToString
            ResizelbDepList(b)
            b = lbCodigos.Items.Count
            ' One code gives a fixed height of 26 pixels. Otherwise the height is count × lh + 10,
            ' capped at 700 below; for instance, if lh were 16, ten codes would give 170.
            If b = 1 Then lbCodigos.Height = 26 Else lbCodigos.Height = b * lh + 10
            If lbCodigos.Height > 700 Then lbCodigos.Height = 700
        End If
    End Sub
End Class
