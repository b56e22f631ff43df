Partial Public Class ayudam
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Unless RecordVar is 1, sets FontUse and PitchUse back to the ComproFuentes and ComproPitchs
    ''' values saved in Compdata before closing.
    ''' </summary>
    Private Sub CloseBtn_Click(ByVal o As Object, ByVal e As EventArgs)
        If Not RecordVar = 1 Then
            FontUse = Compdata.ComproFuentes
            PitchUse = Compdata.ComproPitchs
        End If
        Me.Close()
    End Sub
End Class
