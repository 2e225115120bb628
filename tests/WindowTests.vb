Imports Basketball_Scoreboard_Dual

''' <summary>
''' Start, help, exit, windows, keys and the Control Screen's selection.
''' </summary>
<TestFixture>
Public Class WindowTests

    ''' <summary>
    ''' Before each test the saved options and window states are deleted and only the scoreboard is
    ''' shown, so every test starts from defaults.
    ''' </summary>
    <SetUp>
    Public Sub StartProgram()
        StartFirstRun()
    End Sub

    ''' <summary>
    ''' Drops both default form instances, so the next Scoreboard() or Controller() call builds new
    ''' windows.
    ''' </summary>
    <TearDown>
    Public Sub EndProgram()
        StopProgram()
    End Sub

    <Test>
    Public Sub StartShowsTheDefaultsThenTheSavedOptionsButNoControlScreenWithoutLicence()
        Assert.That(Scoreboard().Visible, [Is].True)
        Assert.That(Scoreboard().lblTitle.Text, [Is].EqualTo("Basketball"))
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("10:00"))
        Assert.That(Scoreboard().lednPeriod.Text, [Is].EqualTo("1"))
        Assert.That(Controller().Visible, [Is].False)

        SBOptions.Text("Title") = "Finals"
        ' CheckState.Checked is 1, so the option is stored as the text "1".
        SBOptions.Text("ShowControlScreen") = CStr(CheckState.Checked)
        SBOptions.SaveToRegistry(cAppName)
        ' Restart copies the captured defaults back over SBOptions, so "Finals" can only reach
        ' both titles through the registry load that showing the scoreboard performs.
        Restart()
        Assert.That(Scoreboard().lblTitle.Text, [Is].EqualTo("Finals"))
        Assert.That(Controller().lblTitle.Text, [Is].EqualTo("Finals"))
        Assert.That(Controller().Visible, [Is].False)
    End Sub

    <Test>
    Public Sub HelpListsTheKeysInForceFromEitherWindow()
        SBOptions.Key("PeriodPlus1") = Keys.F5
        ' The help box is modal and PerformClick does not return until it closes, so the answer
        ' must be queued first; sHelp() then returns the text captured before OK was pressed.
        Dim sHelp As Func(Of String) = AnswerMessage("OK")
        Scoreboard().mnuHelp.PerformClick()
        Assert.That(sHelp(), Does.Contain("Period +1: F5"))
        Assert.That(sHelp(), Does.Contain("Court 2 no possession: Right"))

        Controller().Show()
        ' Each AnswerMessage answers just one dialog, because its timer is disposed once a box is
        ' found, so the second box needs its own.
        sHelp = AnswerMessage("OK")
        Click(Controller().btnHelp)
        Assert.That(sHelp(), Does.Contain("Start/stop period clock: C"))
    End Sub

    <Test>
    Public Sub KeysSetInTheOptionsActFromEitherWindow()
        Controller().Show()
        SBOptions.Key("Court2Team1Plus1") = Keys.F6
        ' One +1 press on each window gives 2, so both windows act on the key themselves.
        PressKey(Controller(), Keys.F6)
        PressKey(Scoreboard(), Keys.F6)
        Assert.That(Scoreboard().hScoreCourt2Team1.Value, [Is].EqualTo(2))

        ' The Control Screen passes the arrows on too.
        PressKey(Controller(), SBOptions.Key("PossCourt1Team1"))
        Assert.That(Controller().lblPossCourt1Team1.ForeColor, [Is].EqualTo(SBOptions.Color("PossLights")))
        ' Also from a display that has the focus: there an arrow is a key, not a move to the next control.
        Dim oDisplay As Control = Controller().lednCourt1Team1
        oDisplay.Focus()
        ' MessageNeeded means the focused display keeps the Down message as input instead of
        ' letting it move the focus.
        Dim oArrow As Message = Message.Create(oDisplay.Handle, &H100, New IntPtr(Keys.Down), IntPtr.Zero)
        Assert.That(oDisplay.PreProcessControlMessage(oArrow), [Is].EqualTo(PreProcessControlState.MessageNeeded))
        PressKey(Controller(), SBOptions.Key("ResetClock"))
        PressKey(Scoreboard(), SBOptions.Key("StartStopClock"))
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].True)
    End Sub

    <Test>
    Public Sub ExitAsksAndNoKeepsTheProgramWhileYesEndsIt()
        Controller().Show()
        ' Each closing route gets its own queued No; afterwards both windows must still be
        ' showing.
        AnswerMessage("No")
        Click(Controller().btnExit)
        AnswerMessage("No")
        Controller().Close()
        AnswerMessage("No")
        Scoreboard().Close()
        Assert.That(Scoreboard().Visible, [Is].True)
        Assert.That(Controller().Visible, [Is].True)

        ' References are kept because once the forms are disposed, Scoreboard() and Controller()
        ' would build new instances.
        Dim oScoreboard As Form = Scoreboard()
        Dim oController As Form = Controller()
        AnswerMessage("Yes")
        Scoreboard().mnuExit.PerformClick()
        ' Keeps the message loop running so that closing after Yes can finish.
        Wait(200)
        Assert.That(oScoreboard.IsDisposed, [Is].True)
        Assert.That(oController.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub WindowsGoFullScreenStretchAndComeBackWhereTheyWere()
        Dim oNormal As Rectangle = Scoreboard().Bounds
        Dim iTitleWidth As Integer = Scoreboard().lblTitle.Width

        ' The first F11 makes the window borderless and fills its screen; the second must restore
        ' the exact earlier bounds.
        PressKey(Scoreboard(), Keys.F11)
        Assert.That(Scoreboard().FormBorderStyle, [Is].EqualTo(FormBorderStyle.None))
        Assert.That(Scoreboard().Bounds, [Is].EqualTo(Screen.FromControl(Scoreboard()).Bounds))
        PressKey(Scoreboard(), Keys.F11)
        Assert.That(Scoreboard().Bounds, [Is].EqualTo(oNormal))

        Scoreboard().ClientSize = New Size(Scoreboard().ClientSize.Width * 2, Scoreboard().ClientSize.Height * 2)
        Application.DoEvents()
        ' Doubling the client size should double the label's width, with ±4 pixels for rounding: a
        ' 200-pixel title must end between 396 and 404.
        Assert.That(Scoreboard().lblTitle.Width, [Is].InRange(iTitleWidth * 2 - 4, iTitleWidth * 2 + 4))

        Controller().Show()
        Scoreboard().SetBounds(30, 40, 700, 400)
        Controller().SetBounds(60, 70, 800, 450)
        AnswerMessage("Yes")
        Scoreboard().Close()
        Wait(200)
        Assert.That(Scoreboard().Visible, [Is].False)
        ' The bounds checked next come from what closing with Yes saved, since Restart resets
        ' SBOptions to the defaults.
        Restart()
        Controller().Show()
        Assert.That(Scoreboard().Bounds, [Is].EqualTo(New Rectangle(30, 40, 700, 400)))
        Assert.That(Controller().Bounds, [Is].EqualTo(New Rectangle(60, 70, 800, 450)))
    End Sub

    <Test>
    Public Sub FocusedDisplayOnTheControlScreenIsFramedInTheSelectedColour()
        Controller().Show()
        Dim oHighlight As Control = Controller().MyHighlight

        Controller().lednCourt2Team2.Focus()
        Application.DoEvents()
        Assert.That(oHighlight.Visible, [Is].True)
        Assert.That(oHighlight.BackColor, [Is].EqualTo(SBOptions.Color("SelectedElement")))
        Assert.That(oHighlight.Bounds.Contains(Controller().lednCourt2Team2.Bounds), [Is].True)
        ' The frame extends SelectedThicknes pixels on each side: a thickness of 3 makes it 6
        ' pixels wider than the display.
        Assert.That(oHighlight.Width - Controller().lednCourt2Team2.Width, [Is].EqualTo(2 * CInt(SBOptions.Text("SelectedThicknes"))))

        ' Focus on a button, rather than a display, must hide the frame.
        Controller().btnHelp.Focus()
        Application.DoEvents()
        Assert.That(oHighlight.Visible, [Is].False)
    End Sub

End Class
