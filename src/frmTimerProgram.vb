Public Class frmTimerProgram
    Dim Seconds As Double = 0 'does Double mean that the seconds can have a decimal? Yes it can
    Dim Sound As Boolean = False 'indicates whether or not the timer has sound
    Dim Minutes As Integer = 0
    Dim Hours As Integer = 0
    Private Sub btnStartStop_Click(sender As Object, e As EventArgs) Handles btnStartStop.Click
        'this subroutine starts the timer
        If tmrStopwatch.Enabled = False Then 'starts the timer
            tmrStopwatch.Enabled = True
            btnStartStop.Text = "Stop" 'changes the button text
            mnuExit.Enabled = False 'you can't exit while its running
            btnLap.Enabled = True
            btnResetTimer.Visible = False 'hides the reset button
        Else
            tmrStopwatch.Enabled = False
            btnStartStop.Text = "Start"
            mnuExit.Enabled = True
            btnLap.Enabled = False
            btnResetTimer.Visible = True
        End If
    End Sub

    Private Sub btnLap_Click(sender As Object, e As EventArgs) Handles btnLap.Click
        'displays the current time into the Laps box
        lblLap.Text = lblTime.Text
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        'ends the program
        End
    End Sub

    Private Sub mnuBeep_Click(sender As Object, e As EventArgs) Handles mnuBeep.Click
        'turns the beep on or off
        Sound = Not Sound
    End Sub

    ''' <summary>
    ''' Each tick adds one tenth, matching the timer's default 100 ms interval. Rounding to one
    ''' decimal stops drift such as 0.1 + 0.2 giving 0.30000000000000004.
    ''' </summary>
    Private Sub tmrStopwatch_Tick(sender As Object, e As EventArgs) Handles tmrStopwatch.Tick
        'increments the time
        Seconds = Math.Round(Seconds + 0.1, 1)
        ' After 59.9 the rounded value is exactly 60.0, so it becomes 0 and a minute is added.
        If Seconds > 59.9 Then 'makes sure that the time is valid
            Minutes = Minutes + 1
            Seconds = 0
        End If
        If Minutes = 60 Then
            Hours = Hours + 1
            Minutes = 0
        End If
        'the display in the text box
        lblTime.Text = Format(Hours, "00:") + Format(Minutes, "00:") + Format(Seconds, "00.0")
        'the beep for every second
        If Sound And Int(Seconds * 10) Mod 10 = 0 Then
            ' Sounds on ticks whose tenths digit is zero, including 0.0 after a minute rollover.
            ' Background play keeps the tick from waiting.
            My.Computer.Audio.Play(My.Resources.ding, AudioPlayMode.Background)
        End If
    End Sub

    Private Sub btnResetTimer_Click(sender As Object, e As EventArgs) Handles btnResetTimer.Click
        'resets the stopwatch
        Hours = 0
        Minutes = 0
        Seconds = 0
        lblTime.Text = "00:00:00.0"
        lblLap.Text = ""
    End Sub
End Class
