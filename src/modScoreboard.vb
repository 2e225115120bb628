Imports GALRARIX.Options
Imports GALRARIX.Registration
Imports GALRARIX.Timing
Imports GALRARIX.LED

''' <summary>
''' What both windows and the Options dialog share: the options, with every one declared here
''' with its default, and the licence check.
''' </summary>
Module modScoreboard

    ''' <summary>
    ''' The name the options and the window states are kept under in the registry.
    ''' </summary>
    Public Const cAppName As String = "Basketball Scoreboard Dual"

    Public SBOptions As OptionStore = DefaultOptions()
    Public MyReg As New RegMain

    ''' <summary>
    ''' True when "Save size and position of windows" is checked.
    ''' </summary>
    Public Function SaveWindowState() As Boolean
        Return SBOptions.Text("SaveWindowState") = CStr(CheckState.Checked)
    End Function

    Private Function DefaultOptions() As OptionStore
        Dim oOptions As New OptionStore
        Dim sSound As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Sounds", "buzzer.wav")

        'Keys, each distinct, and none of them F11 (full screen); the score keys are no digits,
        'which the Control Screen's time selector takes and hands on
        oOptions.AddKey("StartStopClock", Keys.C)
        oOptions.AddKey("ResetClock", Keys.R)
        oOptions.AddKey("GameClockSwitch", Keys.G)
        oOptions.AddKey("Buzzer", Keys.B)
        oOptions.AddKey("ShowScorePhrase", Keys.S)
        oOptions.AddKey("Court1Team1Plus1", Keys.F1)
        oOptions.AddKey("Court1Team2Plus1", Keys.F2)
        oOptions.AddKey("PossCourt1Team1", Keys.Up)
        oOptions.AddKey("PossCourt1None", Keys.Left)
        oOptions.AddKey("PossCourt1Team2", Keys.Down)
        oOptions.AddKey("Court2Team1Plus1", Keys.F3)
        oOptions.AddKey("Court2Team2Plus1", Keys.F4)
        oOptions.AddKey("PossCourt2Team1", Keys.Home)
        oOptions.AddKey("PossCourt2None", Keys.Right)
        oOptions.AddKey("PossCourt2Team2", Keys.End)
        oOptions.AddKey("PeriodPlus1", Keys.P)
        oOptions.AddKey("NewGame", Keys.N)
        oOptions.AddKey("TimeOut", Keys.T)

        'Colors, as the Control Screen is designed
        oOptions.AddColor("FormBackground", Color.FromArgb(64, 64, 64))
        oOptions.AddColor("NumberBackground", Color.Black)
        oOptions.AddColor("Period", Color.FromArgb(0, 192, 0))
        oOptions.AddColor("Scores", Color.FromArgb(255, 128, 0))
        oOptions.AddColor("Text", Color.White)
        oOptions.AddColor("ScorePhrase", Color.Yellow)
        oOptions.AddColor("PeriodTime", Color.Red)
        oOptions.AddColor("PossLights", Color.FromArgb(255, 128, 0))
        oOptions.AddColor("SelectedElement", Color.FromArgb(255, 128, 0))

        'Text; the check boxes are kept as CheckState numbers
        oOptions.AddText("SelectedThicknes", "3")
        oOptions.AddText("Court1", "Court 1")
        oOptions.AddText("Court2", "Court 2")
        oOptions.AddText("TeamNameCourt1Team1", "Home 1")
        oOptions.AddText("TeamNameCourt1Team2", "Visitor 1")
        oOptions.AddText("TeamNameCourt2Team1", "Home 2")
        oOptions.AddText("TeamNameCourt2Team2", "Visitor 2")
        oOptions.AddText("Title", "Basketball")
        oOptions.AddText("PeriodHalf", "Period")
        oOptions.AddText("Possession", "POSS")
        oOptions.AddText("ShowControlScreen", CStr(CheckState.Unchecked))
        oOptions.AddText("SaveWindowState", CStr(CheckState.Checked))
        oOptions.AddText("ShowScores", CStr(CheckState.Checked))
        oOptions.AddText("ScorePhrases", "Nice shot!" & vbCrLf & "What a basket!" & vbCrLf & "Score!")
        oOptions.AddText("ScorePhraseDuration", CStr(3D))

        'Pictures, none at first
        oOptions.AddPicture("TeamLogoHome", "")
        oOptions.AddPicture("TeamLogoVisitor", "")
        oOptions.AddPicture("Scoreboard", "")

        'Sounds: the buzzer that ships with the program
        oOptions.AddSound("Buzzer", sSound)
        oOptions.AddSound("EndOfPeriod", sSound)
        oOptions.AddSound("EndOfTimeOut", sSound)

        'Clock
        oOptions.AddTime("PeriodLength", New TimeSpan(0, 10, 0))
        oOptions.AddTime("TimeOutLength", New TimeSpan(0, 1, 0))
        oOptions.AddClockDirection("PeriodDirection", TimeKeeper.CountDirectionEnum.Down)
        oOptions.AddDigitType("DigitType", LEDTypeEnum.Segments)

        Return oOptions
    End Function

End Module
