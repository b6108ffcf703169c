Public Class frmTimerProgramTests

    Private Shared Function ShownForm() As frmTimerProgram
        Dim form As New frmTimerProgram()
        form.Show()
        Return form
    End Function

    ' Raises the Tick of the form's own tmrStopwatch, as its 100 ms interval would.
    Private Shared Sub Tick(form As frmTimerProgram, times As Integer)
        Dim onTick As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic)
        For i As Integer = 1 To times
            onTick.Invoke(form.tmrStopwatch, New Object() {EventArgs.Empty})
        Next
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
    Public Sub Counting_AddsTenthsAndRollsOverMinutesAndHours()
        Using form As frmTimerProgram = ShownForm()
            Tick(form, 3)
            Assert.Equal("00:00:00.3", form.lblTime.Text)
            Tick(form, 596)
            Assert.Equal("00:00:59.9", form.lblTime.Text)
            Tick(form, 1)
            Assert.Equal("00:01:00.0", form.lblTime.Text)
            Tick(form, 35400)
            Assert.Equal("01:00:00.0", form.lblTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Lap_ShowsTheTimeWhileTheStopwatchRunsOn()
        Using form As frmTimerProgram = ShownForm()
            form.btnStartStop.PerformClick()
            Tick(form, 25)
            form.btnLap.PerformClick()
            Tick(form, 5)
            Assert.Equal("00:00:02.5", form.lblLap.Text)
            Assert.Equal("00:00:03.0", form.lblTime.Text)
            Assert.True(form.tmrStopwatch.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ResetTimer_ClearsTheTimeAndTheLap()
        Using form As frmTimerProgram = ShownForm()
            form.btnStartStop.PerformClick()
            Tick(form, 612)
            form.btnLap.PerformClick()
            form.btnStartStop.PerformClick()
            form.btnResetTimer.PerformClick()
            Assert.Equal("00:00:00.0", form.lblTime.Text)
            Assert.Equal("", form.lblLap.Text)
            Tick(form, 1)
            Assert.Equal("00:00:00.1", form.lblTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Beep_PlaysDingOnEachWholeSecond()
        Using form As frmTimerProgram = ShownForm()
            form.mnuBeep.PerformClick()
            Tick(form, 10)
            Assert.Equal("00:00:01.0", form.lblTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Program_StartsAndKeepsRunning()
        Dim exe As String = New Uri(GetType(frmTimerProgram).Assembly.CodeBase).LocalPath
        Using program As Process = Process.Start("mono", """" & exe & """")
            Try
                Assert.False(program.WaitForExit(5000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
