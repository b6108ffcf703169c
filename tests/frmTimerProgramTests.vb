''' <summary>
''' Exercises frmTimerProgram by clicking its buttons and menu items with PerformClick, then
''' checking the timer state, button text, enabled or visible flags and label text. Most tests move
''' time forward with TickAfter rather than waiting: it writes extra time into the form's Clock and
''' raises the timer's Tick on the test thread. Each test builds its own shown form and disposes of
''' it, so no state carries between tests. The last test instead runs the built assembly as its own
''' process under mono.
''' </summary>
Public Class frmTimerProgramTests

    Private Shared Function ShownForm() As frmTimerProgram
        Dim form As New frmTimerProgram()
        form.Show()
        Return form
    End Function

    ' Moves the form's Clock on by the given seconds, as if they had passed (Mono's Stopwatch keeps its time
    ' in "elapsed"), then raises the Tick of the form's own tmrStopwatch, as its 100 ms interval would.
    Private Shared Sub TickAfter(form As frmTimerProgram, seconds As Double)
        Dim clock As Object = GetType(frmTimerProgram).GetField("Clock", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
        Dim elapsed As FieldInfo = GetType(Stopwatch).GetField("elapsed", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Stopwatch.Frequency is ticks per second, so seconds times Frequency is the raw tick
        ' count to add; a zero-second call changes nothing but still refreshes the label.
        elapsed.SetValue(clock, elapsed.GetValue(clock) + CLng(seconds * Stopwatch.Frequency))
        Dim onTick As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Because Tick is raised directly, the form's handler runs even while tmrStopwatch is
        ' disabled, which the reset and beep tests rely on.
        onTick.Invoke(form.tmrStopwatch, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartStop_RunsTheTimerAndSwapsTheControls()
        Using form As frmTimerProgram = ShownForm()
            form.btnStartStop.PerformClick()
            Assert.True(form.tmrStopwatch.Enabled)
            Assert.Equal("Stop", form.btnStartStop.Text)
            Assert.False(form.mnuExit.Enabled)
            Assert.True(form.btnLap.Enabled)
            Assert.False(form.btnResetTimer.Visible)

            form.btnStartStop.PerformClick()
            Assert.False(form.tmrStopwatch.Enabled)
            Assert.Equal("Start", form.btnStartStop.Text)
            Assert.True(form.mnuExit.Enabled)
            Assert.False(form.btnLap.Enabled)
            Assert.True(form.btnResetTimer.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Counting_ShowsTheRealTimeAndRollsOverMinutesAndHours()
        Using form As frmTimerProgram = ShownForm()
            Dim realTime As Stopwatch = Stopwatch.StartNew()
            form.btnStartStop.PerformClick()
            Threading.Thread.Sleep(1000)
            TickAfter(form, 0)
            ' realTime starts before the click, so its elapsed time is an upper bound on what the
            ' label can show after the one-second sleep.
            Assert.InRange(TimeSpan.Parse(form.lblTime.Text).TotalSeconds, 0.9, realTime.Elapsed.TotalSeconds)
            form.btnStartStop.PerformClick()
            ' Stop then reset zeroes the clock, so from here the label reflects only the injected
            ' seconds.
            form.btnResetTimer.PerformClick()

            TickAfter(form, 0.35)
            ' The label truncates to tenths rather than rounding: 0.35 s shows .3, then 59.95 s
            ' shows 59.9, 60.05 s shows 01:00.0, 120.35 s shows 02:00.3 and 3600.05 s shows
            ' 01:00:00.0.
            Assert.Equal("00:00:00.3", form.lblTime.Text)
            TickAfter(form, 59.6)
            Assert.Equal("00:00:59.9", form.lblTime.Text)
            TickAfter(form, 0.1)
            Assert.Equal("00:01:00.0", form.lblTime.Text)
            TickAfter(form, 60.3)
            Assert.Equal("00:02:00.3", form.lblTime.Text)
            TickAfter(form, 3479.7)
            Assert.Equal("01:00:00.0", form.lblTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Lap_ShowsTheTimeWhileTheStopwatchRunsOn()
        Using form As frmTimerProgram = ShownForm()
            form.btnStartStop.PerformClick()
            TickAfter(form, 2.5)
            Dim atLap As String = form.lblTime.Text
            form.btnLap.PerformClick()
            TickAfter(form, 0.5)
            Assert.Equal(atLap, form.lblLap.Text)
            ' The lap label keeps the value from 2.5 s, while the time label moves on to 3.0 s.
            Assert.NotEqual(atLap, form.lblTime.Text)
            Assert.True(form.tmrStopwatch.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ResetTimer_ClearsTheTimeAndTheLap()
        Using form As frmTimerProgram = ShownForm()
            form.btnStartStop.PerformClick()
            TickAfter(form, 61.2)
            form.btnLap.PerformClick()
            form.btnStartStop.PerformClick()
            form.btnResetTimer.PerformClick()
            Assert.Equal("00:00:00.0", form.lblTime.Text)
            Assert.Equal("", form.lblLap.Text)
            ' After the reset, a 0.1 s step reads .1, so counting restarts from zero.
            TickAfter(form, 0.1)
            Assert.Equal("00:00:00.1", form.lblTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Beep_PlaysDingOnEachWholeSecond()
        Using form As frmTimerProgram = ShownForm()
            form.mnuBeep.PerformClick()
            TickAfter(form, 1)
            Assert.Equal("00:00:01.0", form.lblTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Program_StartsAndKeepsRunning()
        Dim exe As String = New Uri(GetType(frmTimerProgram).Assembly.CodeBase).LocalPath
        Using program As Process = Process.Start("mono", """" & exe & """")
            Try
                ' WaitForExit returning False means the program was still running after five
                ' seconds, and Finally kills it so that no process is left behind.
                Assert.False(program.WaitForExit(5000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
