Imports Basketball_Scoreboard_Dual
Imports GALRARIX.Timing

''' <summary>
''' Period clock, timeout, Game / Clock and buzzer, from the Control Screen's buttons and keys.
''' </summary>
<TestFixture>
Public Class ClockTests
    Inherits ControlScreenFixture

    <Test>
    Public Sub PeriodClockRunsStopsResetsIsSetAndStopsAtZero()
        Click(Controller().btnPeriodStartStop)
        Wait(1100)
        Click(Controller().btnPeriodStartStop)
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].False)
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("09:59"))
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo("09:59"))

        Click(Controller().btnPeriodReset)
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo("10:00"))

        ' Typing a time into the selector hands its keys on to the scoreboard; they change no score.
        For Each eKey As Keys In New Keys() {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.NumPad3, Keys.Decimal, Keys.OemPeriod, Keys.Back, Keys.Delete}
            PressKey(Controller(), eKey)
        Next
        Assert.That(Scoreboard().hScoreCourt1Team1.Value + Scoreboard().hScoreCourt1Team2.Value + _
                    Scoreboard().hScoreCourt2Team1.Value + Scoreboard().hScoreCourt2Team2.Value, [Is].EqualTo(0))
        Controller().tsPeriodTime.Time = TimeSpan.FromSeconds(1)
        Click(Controller().btnPeriodSet)
        PressKey(Controller(), SBOptions.Key("StartStopClock"))
        Wait(1300)
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].False)
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("00:00"))
    End Sub

    <Test>
    Public Sub PeriodClockCountingUpStartsAtZeroAndStopsAtThePeriodLength()
        SBOptions.ClockDirection("PeriodDirection") = TimeKeeper.CountDirectionEnum.Up
        SBOptions.Time("PeriodLength") = TimeSpan.FromSeconds(1)
        SBOptions.SaveToRegistry(cAppName)
        Restart()
        Controller().Show()
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo("00:00"))

        Click(Controller().btnPeriodStartStop)
        Wait(1300)
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].False)
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("00:01"))
    End Sub

    <Test>
    Public Sub TimeoutStopsTheClockShowsTOAndEndsByItselfOrWhenPressed()
        SBOptions.Time("TimeOutLength") = TimeSpan.FromSeconds(1)
        Click(Controller().btnPeriodStartStop)
        Click(Controller().btnTimeout)
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].False)
        Assert.That(Scoreboard().lblTimeout.Visible, [Is].True)
        Assert.That(Controller().lblTimeout.Visible, [Is].True)
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo("00:01"))

        Wait(1300)
        Assert.That(Scoreboard().lblTimeout.Visible, [Is].False)
        Assert.That(Controller().lblTimeout.Visible, [Is].False)
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("10:00"))

        PressKey(Controller(), SBOptions.Key("TimeOut"))
        Assert.That(Scoreboard().lblTimeout.Visible, [Is].True)
        Click(Controller().btnTimeout)
        Assert.That(Scoreboard().lblTimeout.Visible, [Is].False)
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("10:00"))
    End Sub

    <Test>
    Public Sub GameClockSwitchShowsTheTimeOfDayWhileTheGameClockRuns()
        Click(Controller().btnPeriodStartStop)
        Click(Controller().btnClockSwitch)
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo(Format(Now, "HH:mm")))
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo(Format(Now, "HH:mm")))
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].True)

        PressKey(Scoreboard(), SBOptions.Key("GameClockSwitch"))
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo("10:00"))
    End Sub

    <Test>
    Public Sub BuzzerSoundsWhileHeldDown()
        Raise(Controller().btnBuzzer, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.That(PrivateField(Scoreboard(), "m_oBuzzer"), [Is].Not.Null)
        Raise(Controller().btnBuzzer, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' Released, the loop of plays ends and starts no new one.
        Wait(300)
        Assert.That(PrivateField(Scoreboard(), "m_oBuzzer"), [Is].Null)

        Raise(Controller(), "OnKeyDown", New KeyEventArgs(SBOptions.Key("Buzzer")))
        Assert.That(PrivateField(Scoreboard(), "m_oBuzzer"), [Is].Not.Null)
        Raise(Controller(), "OnKeyUp", New KeyEventArgs(SBOptions.Key("Buzzer")))
        Assert.That(PrivateField(Scoreboard(), "m_oBuzzer"), [Is].Null)

        ' With no buzzer sound set, nothing sounds.
        SBOptions.Sound("Buzzer") = ""
        Raise(Controller().btnBuzzer, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.That(PrivateField(Scoreboard(), "m_oBuzzer"), [Is].Null)
    End Sub

    <Test>
    Public Sub HeldBuzzerPlaysAgainEachTimeTheSoundsLengthHasPassed()
        ' ALSA's null device takes each play at once, as a sound server does; each play of the
        ' 0.6 s buzzer, a new player, still waits for the sound's length before the next.
        Dim sConfig As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(sConfig, "pcm.!default { type null }")
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", sConfig)
        Try
            Dim oPlayers As New HashSet(Of Object)
            Raise(Controller(), "OnKeyDown", New KeyEventArgs(SBOptions.Key("Buzzer")))
            Dim oWatch As Stopwatch = Stopwatch.StartNew()
            Do While oWatch.ElapsedMilliseconds < 1500
                oPlayers.Add(PrivateField(Scoreboard(), "m_oBuzzer"))
                Threading.Thread.Sleep(5)
            Loop
            Raise(Controller(), "OnKeyUp", New KeyEventArgs(SBOptions.Key("Buzzer")))
            Assert.That(oPlayers.Count, [Is].InRange(2, 4))
        Finally
            Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Nothing)
            IO.File.Delete(sConfig)
        End Try
    End Sub

End Class
