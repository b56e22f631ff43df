Public Class InactividadCheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Countdown in seconds. Shown resets it to 120 each time the form appears, so the countdown
    ''' always starts at two minutes.
    ''' </summary>
    Private SecondsRemaining As Integer = 120
    ''' <summary>
    ''' The caller reads this after the form closes. It is True after the countdown expires or ub1
    ''' is clicked, and False after ub2 is clicked.
    ''' </summary>
    Public Property TimedOut As Boolean = False

    Private Sub InactividadCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbTime.Text = ""
    End Sub

    Private Sub InactivityWarning_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SecondsRemaining = 120
        TimedOut = False
        UpdateTime()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SecondsRemaining -= 1
        ' Clamping to zero makes the label show 0:00 before the form closes, e.g. 1 → 0 → "0:00".
        If SecondsRemaining <= 0 Then
            Timer1.Stop()
            SecondsRemaining = 0
            UpdateTime()
            TimedOut = True
            Me.Close()
        Else
            UpdateTime()
        End If
    End Sub


    Private Sub UpdateTime()
        ' Format as 'm:ss'
        Dim minutes As Integer = SecondsRemaining \ 60
        Dim seconds As Integer = SecondsRemaining Mod 60
        ' 75 seconds gives "1:15", and 65 gives "1:05" because of the 00 format.
        lbTime.Text = $"{minutes}:{seconds:00}"
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        Timer1.Stop()
        TimedOut = True
        Me.Close()
    End Sub
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        Timer1.Stop()
        TimedOut = False
        Me.Close()
    End Sub

End Class
