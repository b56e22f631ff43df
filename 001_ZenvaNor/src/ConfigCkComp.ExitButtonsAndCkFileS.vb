Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting IgnoreControl for the two panels, matched by name, makes the resize handler leave
    ''' their position, size and font untouched.
    ''' </summary>
    Private Sub ReSize1_PreResize(ControlName As String, ControlType As String, ByRef NewTop As Integer, ByRef NewLeft As Integer, ByRef NewWidth As Integer, ByRef NewHeight As Integer, ByRef NewFontSize As Single, ByRef IgnoreControl As Boolean, CurrentControl As Control) Handles ReSize1.PreResize
        If ControlName = "PanelTVis" Then
            IgnoreControl = True
        End If
        If ControlName = "PanelTcVis" Then
            IgnoreControl = True
        End If
    End Sub

    Private Sub ub17_Click(sender As Object, e As EventArgs) Handles ub17.Click
        ' MsgId picks the message ErrMsgDialog shows, and answer is read after the modal dialog
        ' returns; 1 keeps the form open, any other value falls through to closing.
        If flagas = True Then
            MsgId = "SalvarChequeSiNo"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                Exit Sub
            End If
        End If
        ' The parent is captured before Dispose, so the main screen can still be shown once this
        ' form is gone.
        Dim mdiPadre As MdiMain
        mdiPadre = Me.MdiParent
        Me.Dispose()
        mdiPadre.MostrarPantallaPrincipal()
    End Sub

    ''' <summary>
    ''' Same flow as ub17, so both buttons behave identically.
    ''' </summary>
    Private Sub ub18_Click(sender As Object, e As EventArgs) Handles ub18.Click
        If flagas = True Then
            MsgId = "SalvarChequeSiNo"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                Exit Sub
            End If
        End If
        Dim mdiPadre As MdiMain
        mdiPadre = Me.MdiParent
        Me.Dispose()
        mdiPadre.MostrarPantallaPrincipal()
    End Sub

    Public Structure CkFileS
        Dim tPos As Integer
        Dim lPos As Integer

        Dim nCampo As String
        Dim EnQueParte As Integer
        Dim Widt As Integer

    End Structure


End Class
