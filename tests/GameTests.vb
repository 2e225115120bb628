Imports Basketball_Scoreboard_Dual

''' <summary>
''' Scores, period, possession, new game and score phrase, on both windows.
''' </summary>
<TestFixture>
Public Class GameTests
    Inherits ControlScreenFixture

    <Test>
    Public Sub ScoreButtonsCountOnBothWindowsWithinTheDisplayRange()
        Click(Controller().btnCourt1Team1Plus1)
        Click(Controller().btnCourt1Team2Plus1)
        Click(Controller().btnCourt1Team2Plus1)
        Click(Controller().btnCourt2Team1Plus1)
        Click(Controller().btnCourt2Team2Plus1)
        Click(Controller().btnCourt2Team2Minus1)
        Assert.That(Scoreboard().lednCourt1Team1.Text, [Is].EqualTo("1"))
        Assert.That(Controller().lednCourt1Team2.Text, [Is].EqualTo("2"))
        Assert.That(Scoreboard().lednCourt2Team1.Value, [Is].EqualTo(1))
        Assert.That(Controller().lednCourt2Team2.Value, [Is].EqualTo(0))

        ' Never below 0, never past the display's 199.
        Click(Controller().btnCourt2Team2Minus1)
        Assert.That(Scoreboard().hScoreCourt2Team2.Value, [Is].EqualTo(0))
        Scoreboard().hScoreCourt1Team1.Value = 199
        PressKey(Scoreboard(), SBOptions.Key("Court1Team1Plus1"))
        Assert.That(Controller().lednCourt1Team1.Text, [Is].EqualTo("199"))
    End Sub

    <Test>
    Public Sub PeriodGoesUpAndDownWithinTheDisplayRange()
        Click(Controller().btnPeriodPlus1)
        Assert.That(Scoreboard().lednPeriod.Text, [Is].EqualTo("2"))
        Assert.That(Controller().lednPeriod.Text, [Is].EqualTo("2"))
        For i As Integer = 1 To 3
            Click(Controller().btnPeriodMinus1)
        Next
        Assert.That(Scoreboard().lednPeriod.Value, [Is].EqualTo(0))
        For i As Integer = 1 To 12
            PressKey(Controller(), SBOptions.Key("PeriodPlus1"))
        Next
        Assert.That(Controller().lednPeriod.Value, [Is].EqualTo(9))
    End Sub

    <Test>
    Public Sub PossessionLightsOneArrowOfTheCourtOnBothWindows()
        Dim oLit As Color = SBOptions.Color("PossLights")
        Dim oDark As Color = SBOptions.Color("NumberBackground")

        Click(Controller().lblPossCourt1Team2)
        PressKey(Scoreboard(), SBOptions.Key("PossCourt2Team1"))
        For Each oForm As Form In New Form() {Scoreboard(), Controller()}
            Assert.That(oForm.Controls("lblPossCourt1Team1").ForeColor, [Is].EqualTo(oDark))
            Assert.That(oForm.Controls("lblPossCourt1Team2").ForeColor, [Is].EqualTo(oLit))
            Assert.That(oForm.Controls("lblPossCourt2Team1").ForeColor, [Is].EqualTo(oLit))
        Next

        ' The POSS label clears its own court only.
        Click(Controller().lblPossCourt1)
        Assert.That(Scoreboard().lblPossCourt1Team2.ForeColor, [Is].EqualTo(oDark))
        Assert.That(Scoreboard().lblPossCourt2Team1.ForeColor, [Is].EqualTo(oLit))
        PressKey(Controller(), SBOptions.Key("PossCourt2None"))
        Assert.That(Controller().lblPossCourt2Team1.ForeColor, [Is].EqualTo(oDark))
    End Sub

    <Test>
    Public Sub NewGameAfterYesClearsTheGameAndAfterNoKeepsIt()
        Click(Controller().btnCourt1Team1Plus1)
        Click(Controller().btnPeriodPlus1)
        Click(Controller().lblPossCourt1Team1)
        Click(Controller().btnTimeout)

        AnswerMessage("No")
        Click(Controller().btnNewGame)
        Assert.That(Scoreboard().hScoreCourt1Team1.Value, [Is].EqualTo(1))
        Assert.That(Scoreboard().lblTimeout.Visible, [Is].True)

        AnswerMessage("Yes")
        Click(Controller().btnNewGame)
        Assert.That(Controller().lednCourt1Team1.Text, [Is].EqualTo("0"))
        Assert.That(Controller().lednPeriod.Text, [Is].EqualTo("1"))
        Assert.That(Scoreboard().lblPossCourt1Team1.ForeColor, [Is].EqualTo(SBOptions.Color("NumberBackground")))
        Assert.That(Scoreboard().lblTimeout.Visible, [Is].False)
        Assert.That(Scoreboard().hPeriodTime.Running, [Is].False)
        Assert.That(Controller().ledtPeriodTime.Text, [Is].EqualTo("10:00"))
    End Sub

    <Test>
    Public Sub ScorePhraseShowsForItsDurationAndNotWithoutPhrases()
        SBOptions.Text("ScorePhrases") = vbCrLf & "Swish!" & vbCrLf
        SBOptions.Text("ScorePhraseDuration") = CStr(0.5D)
        Click(Controller().btnShowScorePhrase)
        Assert.That(Scoreboard().lblScorePhrase.Visible, [Is].True)
        Assert.That(Scoreboard().lblScorePhrase.Text, [Is].EqualTo("Swish!"))
        Assert.That(Scoreboard().lblScorePhrase.ForeColor, [Is].EqualTo(SBOptions.Color("ScorePhrase")))
        Wait(900)
        Assert.That(Scoreboard().lblScorePhrase.Visible, [Is].False)

        SBOptions.Text("ScorePhrases") = ""
        PressKey(Controller(), SBOptions.Key("ShowScorePhrase"))
        Assert.That(Scoreboard().lblScorePhrase.Visible, [Is].False)
    End Sub

End Class
