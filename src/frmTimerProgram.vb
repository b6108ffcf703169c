Public Class frmTimerProgram
    Dim Seconds As Double = 0 'does Double mean that the seconds can have a decimal? Yes it can
    Dim Sound As Boolean = False 'indicates whether or not the timer has sound
    Dim Minutes As Integer = 0
    Dim Hours As Integer = 0
    Dim Clock As New Stopwatch 'measures the real running time, as the timer's ticks can come late or be skipped
    Private Sub btnStartStop_Click(sender As Object, e As EventArgs) Handles btnStartStop.Click
        'this subroutine starts the timer
        If tmrStopwatch.Enabled = False Then 'starts the timer
            tmrStopwatch.Enabled = True
            Clock.Start()
            btnStartStop.Text = "Stop" 'changes the button text
            mnuExit.Enabled = False 'you can't exit while its running
            btnLap.Enabled = True
            btnResetTimer.Visible = False 'hides the reset button
        Else
            tmrStopwatch.Enabled = False
            Clock.Stop()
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
    ''' Each tick shows the time that Clock has run, down to the tenth, so late or skipped ticks
    ''' don't slow the display.
    ''' </summary>
    Private Sub tmrStopwatch_Tick(sender As Object, e As EventArgs) Handles tmrStopwatch.Tick
        'increments the time: the tenths that Clock has run, less the minutes and hours counted
        Dim LastSecond As Integer = Int(Seconds)
        Seconds = (Clock.ElapsedMilliseconds \ 100 - (Hours * 60 + Minutes) * 600) / 10
        ' From 60.0 on, a minute is added and the seconds go on from what is left over; a late tick
        ' can pass several minutes.
        Do While Seconds > 59.9 'makes sure that the time is valid
            Minutes = Minutes + 1
            Seconds = Seconds - 60
        Loop
        Do While Minutes >= 60
            Hours = Hours + 1
            Minutes = Minutes - 60
        Loop
        'the display in the text box
        lblTime.Text = Format(Hours, "00:") + Format(Minutes, "00:") + Format(Seconds, "00.0")
        'the beep for every second
        If Sound And Int(Seconds) <> LastSecond Then
            ' Sounds on the first tick of each new whole second, including 0.0 after a minute rollover.
            ' Background play keeps the tick from waiting.
            My.Computer.Audio.Play(My.Resources.ding, AudioPlayMode.Background)
        End If
    End Sub

    Private Sub btnResetTimer_Click(sender As Object, e As EventArgs) Handles btnResetTimer.Click
        'resets the stopwatch
        Hours = 0
        Minutes = 0
        Seconds = 0
        Clock.Reset()
        lblTime.Text = "00:00:00.0"
        lblLap.Text = ""
    End Sub
End Class
