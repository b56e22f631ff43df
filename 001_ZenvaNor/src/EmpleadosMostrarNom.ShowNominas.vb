Imports Infragistics.Win.UltraWinGrid

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects every row in UltraGrid1 and then deletes the selection, which leaves the grid empty;
    ''' False skips the confirmation prompt.
    ''' </summary>
    Private Sub ClearGrid()
        UltraGrid1.Selected.Rows.AddRange(UltraGrid1.Rows.All)
        UltraGrid1.DeleteSelectedRows(False)
    End Sub
    ''' <summary>
    ''' Same select-then-delete approach, applied to UltraGrid2.
    ''' </summary>
    Private Sub ClearGrid2()
        UltraGrid2.Selected.Rows.AddRange(UltraGrid2.Rows.All)
        UltraGrid2.DeleteSelectedRows(False)
    End Sub
    ''' <summary>
    ''' Same select-then-delete approach, applied to UltraGrid3.
    ''' </summary>
    Private Sub ClearGrid3()
        UltraGrid3.Selected.Rows.AddRange(UltraGrid3.Rows.All)
        UltraGrid3.DeleteSelectedRows(False)
    End Sub


    ''' <summary>
    ''' Each call runs exactly one of the two display routines, chosen by the state of ck2 at the
    ''' moment of the call.
    ''' </summary>
    Private Sub ShowNominas()
        If ck2.Checked Then
            ShowNominasTot()
        Else

            ShowNominasReg()
        End If
    End Sub

End Class
