Public Class ProcessDialog

    ''' <summary>
    ''' Shows the "working" window over the other forms without blocking the caller, which goes on
    ''' with its long job and writes the code in process into Label1.
    ''' </summary>
    Public Sub ShowProcess()
        Label1.Text = ""
        Me.TopMost = True
        Me.Show()
        Me.BringToFront()
        Me.Refresh()
    End Sub

    ''' <summary>Hides the window once the job is over; the default instance stays for the next job.</summary>
    Public Sub HideProcess()
        Me.Hide()
    End Sub

End Class
