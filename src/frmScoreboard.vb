Imports GALRARIX.LED
Imports GALRARIX.Timing
Imports GALRARIX.Registration
Imports Common = GALRARIX.Common

''' <summary>
''' Audience window, and the holder of all game state: the clocks, scores, period, possession and
''' timeout. frmController forwards every action here, and each change is shown on both windows.
''' </summary>
Friend Class frmScoreboard

    Private Const cWindowName As String = "Scoreboard"
    Private m_oStretch As Common.Stretch
    Private m_oWindowState As Common.WindowState
    Private m_oCover As New Common.RedrawCover(Me)

    Private tasTitle As Common.TextAutoSize
    Private tasTeamNames As Common.TextAutoSize
    Private tasCourtNames As Common.TextAutoSize
    Private tasPeriod As Common.TextAutoSize
    Private tasPossession As Common.TextAutoSize
    Private tasScorePhrase As Common.TextAutoSize

    'Game state
    Friend hPeriodTime As New TimeKeeper
    Private hTimeOut As New TimeKeeper
    Friend hScoreCourt1Team1 As LEDValue
    Friend hScoreCourt1Team2 As LEDValue
    Friend hScoreCourt2Team1 As LEDValue
    Friend hScoreCourt2Team2 As LEDValue
    Private hPeriod As LEDValue
    ' Possession of court 1 and court 2 (index 1 and 2): 0 for none, else the team's number.
    Private m_iPossession(2) As Integer
    Private m_bTimeOut As Boolean
    Private m_bShowClock As Boolean
    Private m_oBuzzer As Media.SoundPlayer
    ' Set once the operator has said Yes to Exit, so the windows then close without asking again.
    Private m_bClosing As Boolean
    Private m_oRandom As New Random

    ''' <summary>
    ''' The actions a key can run, by option name, with the name Help gives each.
    ''' </summary>
    Private ReadOnly m_sKeyActions(,) As String = { _
        {"StartStopClock", "Start/stop period clock"}, {"ResetClock", "Reset period clock"}, _
        {"GameClockSwitch", "Game / clock switch"}, {"Buzzer", "Buzzer (hold)"}, _
        {"TimeOut", "Timeout"}, {"ShowScorePhrase", "Show score phrase"}, _
        {"PeriodPlus1", "Period +1"}, {"NewGame", "New game"}, _
        {"Court1Team1Plus1", "Court 1 home score +1"}, {"Court1Team2Plus1", "Court 1 visitor score +1"}, _
        {"PossCourt1Team1", "Court 1 home possession"}, {"PossCourt1Team2", "Court 1 visitor possession"}, _
        {"PossCourt1None", "Court 1 no possession"}, _
        {"Court2Team1Plus1", "Court 2 home score +1"}, {"Court2Team2Plus1", "Court 2 visitor score +1"}, _
        {"PossCourt2Team1", "Court 2 home possession"}, {"PossCourt2Team2", "Court 2 visitor possession"}, _
        {"PossCourt2None", "Court 2 no possession"}}

    Public Sub New()
        InitializeComponent()

        ' Each number is shown on this window's display and on the Control Screen's display of the
        ' same name.
        hScoreCourt1Team1 = New LEDValue(lednCourt1Team1, frmController.lednCourt1Team1)
        hScoreCourt1Team2 = New LEDValue(lednCourt1Team2, frmController.lednCourt1Team2)
        hScoreCourt2Team1 = New LEDValue(lednCourt2Team1, frmController.lednCourt2Team1)
        hScoreCourt2Team2 = New LEDValue(lednCourt2Team2, frmController.lednCourt2Team2)
        hPeriod = New LEDValue(lednPeriod, frmController.lednPeriod)
    End Sub

    'Start and windows
    Private Sub frmScoreboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SBOptions.LoadFromRegistry(cAppName)

        ' As on the Control Screen, sizes are recorded before the saved window state is loaded.
        m_oStretch = New Common.Stretch(Me, Nothing)
        m_oStretch.RecordProps()
        m_oWindowState = New Common.WindowState(cAppName, cWindowName, Me)
        If modScoreboard.SaveWindowState() Then
            m_oWindowState.Load()
        End If

        Me.tasTitle = New Common.TextAutoSize(False, Me.lblTitle)
        Me.tasTeamNames = New Common.TextAutoSize(False, Me.lblCourt1Team1, Me.lblCourt1Team2, Me.lblCourt2Team1, Me.lblCourt2Team2)
        Me.tasCourtNames = New Common.TextAutoSize(False, Me.lblCourt1, Me.lblCourt2)
        Me.tasPeriod = New Common.TextAutoSize(False, Me.lblPeriod)
        Me.tasPossession = New Common.TextAutoSize(False, Me.lblPossCourt1, Me.lblPossCourt2)
        Me.tasScorePhrase = New Common.TextAutoSize(False, Me.lblScorePhrase)

        ApplyOptions()
        NewGame()
    End Sub

    Private Sub frmScoreboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' SizeChanged also fires during InitializeComponent, before Load has created m_oStretch.
        If Not IsNothing(m_oStretch) Then
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()
            RefreshFonts()
        End If
    End Sub

    Private Sub RefreshFonts()
        ' All six are assigned together in Load.
        If IsNothing(tasTitle) = False Then
            tasTitle.RefreshFont()
            tasTeamNames.RefreshFont()
            tasCourtNames.RefreshFont()
            tasPeriod.RefreshFont()
            tasPossession.RefreshFont()
            tasScorePhrase.RefreshFont()
        End If
    End Sub

    Private Sub frmScoreboard_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseScoreboard(e)
    End Sub

    Private Sub frmScoreboard_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not m_oWindowState Is Nothing Then
            m_oWindowState.Save()
        End If
        ' The Control Screen closes with it, while this window still stands for the question its
        ' closing asks.
        If Not Application.OpenForms("frmController") Is Nothing Then
            frmController.Close()
        End If
    End Sub

    ''' <summary>
    ''' Asks before the program ends, whichever window is being closed. No cancels the close; Yes
    ''' closes both windows, each saving its window state, and ends the program.
    ''' </summary>
    Friend Sub CloseScoreboard(ByVal e As FormClosingEventArgs)
        If m_bClosing Then Exit Sub
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Exit?") = MsgBoxResult.Yes Then
            m_bClosing = True
            BuzzerStop()
            ' Closed once the close under way, if any, is done; the program ends with this window.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        Else
            e.Cancel = True
        End If
    End Sub

    'Keys
    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        ' As on the Control Screen, the arrows are marked as input keys so they raise KeyDown; a
        ' display that has taken the focus from a click takes them as input keys itself.
        If (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right) Or (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Then
            e.IsInputKey = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the action whose key is set in the options. frmController hands its keys on here, so
    ''' they work from either window; F11 here flips this window's full screen.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F11
                m_oWindowState.FlipFullScreen()
            Case SBOptions.Key("StartStopClock")
                PeriodClockStartStop()
            Case SBOptions.Key("ResetClock")
                PeriodClockReset()
            Case SBOptions.Key("GameClockSwitch")
                GameClockSwitch()
            Case SBOptions.Key("Buzzer")
                BuzzerStart()
            Case SBOptions.Key("TimeOut")
                TimeOutPressed()
            Case SBOptions.Key("ShowScorePhrase")
                ShowScorePhrase()
            Case SBOptions.Key("PeriodPlus1")
                PeriodPlus1()
            Case SBOptions.Key("NewGame")
                NewGameWithPrompt()
            Case SBOptions.Key("Court1Team1Plus1")
                ScoreCourt1Team1Plus1()
            Case SBOptions.Key("Court1Team2Plus1")
                ScoreCourt1Team2Plus1()
            Case SBOptions.Key("Court2Team1Plus1")
                ScoreCourt2Team1Plus1()
            Case SBOptions.Key("Court2Team2Plus1")
                ScoreCourt2Team2Plus1()
            Case SBOptions.Key("PossCourt1Team1")
                PossCourt1Team1()
            Case SBOptions.Key("PossCourt1Team2")
                PossCourt1Team2()
            Case SBOptions.Key("PossCourt1None")
                PossCourt1None()
            Case SBOptions.Key("PossCourt2Team1")
                PossCourt2Team1()
            Case SBOptions.Key("PossCourt2Team2")
                PossCourt2Team2()
            Case SBOptions.Key("PossCourt2None")
                PossCourt2None()
        End Select
    End Sub

    Friend Sub frmScoreboard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' The buzzer sounds only while its key is held down.
        If e.KeyCode = SBOptions.Key("Buzzer") Then
            BuzzerStop()
        End If
    End Sub

    'Right-click menu
    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        ShowOptions()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ShowHelp()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        CloseScoreboard(New FormClosingEventArgs(CloseReason.UserClosing, False))
    End Sub

    'Options and help
    Friend Sub ShowOptions()
        Dim tsStart As TimeSpan = PeriodClockStart()

        ' frmOptions disposes itself when it closes, so a new one is made each time.
        If (New frmOptions).ShowDialog() = Windows.Forms.DialogResult.OK Then
            ApplyOptions()
            ' A stopped clock still at its start moves to the new start.
            If Not hPeriodTime.Running AndAlso hPeriodTime.Time = tsStart Then
                PeriodClockReset()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts every option on both windows.
    ''' </summary>
    Private Sub ApplyOptions()
        ApplyOptionsTo(Me)
        ApplyOptionsTo(frmController)

        ' "Show scores" off hides the scores from the audience only.
        For Each oScore As LEDNumber In New LEDNumber() {lednCourt1Team1, lednCourt1Team2, lednCourt2Team1, lednCourt2Team2}
            oScore.Visible = (SBOptions.Text("ShowScores") = CStr(CheckState.Checked))
        Next
        lblScorePhrase.ForeColor = SBOptions.Color("ScorePhrase")
        frmController.MyHighlight.BackColor = SBOptions.Color("SelectedElement")
        frmController.MyHighlight.Thickness = CLng(SBOptions.Text("SelectedThicknes"))
        hPeriodTime.CountDirection = SBOptions.ClockDirection("PeriodDirection")
        ShowPossession(1, m_iPossession(1))
        ShowPossession(2, m_iPossession(2))
        RefreshFonts()

        If SBOptions.Text("ShowControlScreen") = CStr(CheckState.Checked) AndAlso _
           MyReg.FeatureEnable(1018, "Control Screen") <> RegMain.FeatureStateReturn.Disable Then
            frmController.Show()
        Else
            frmController.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Puts the colours, texts, pictures and digit type on one window; both windows name their
    ''' displays alike.
    ''' </summary>
    Private Sub ApplyOptionsTo(ByVal oForm As Form)
        oForm.BackColor = SBOptions.Color("FormBackground")
        For Each oControl As Control In oForm.Controls
            If TypeOf oControl Is Label Then
                oControl.ForeColor = SBOptions.Color("Text")
            ElseIf TypeOf oControl Is LEDNumber Then
                oControl.BackColor = SBOptions.Color("NumberBackground")
                oControl.ForeColor = SBOptions.Color("Scores")
                CType(oControl, LEDNumber).DigitType = SBOptions.DigitType("DigitType")
            ElseIf TypeOf oControl Is LEDTime Then
                oControl.BackColor = SBOptions.Color("NumberBackground")
                oControl.ForeColor = SBOptions.Color("PeriodTime")
                CType(oControl, LEDTime).DigitType = SBOptions.DigitType("DigitType")
            End If
        Next

        With oForm.Controls
            .Item("lednPeriod").ForeColor = SBOptions.Color("Period")
            .Item("lblTimeout").ForeColor = SBOptions.Color("PeriodTime")
            .Item("lblTimeout").BackColor = SBOptions.Color("NumberBackground")
            .Item("lblTitle").Text = SBOptions.Text("Title")
            .Item("lblCourt1").Text = SBOptions.Text("Court1")
            .Item("lblCourt2").Text = SBOptions.Text("Court2")
            .Item("lblCourt1Team1").Text = SBOptions.Text("TeamNameCourt1Team1")
            .Item("lblCourt1Team2").Text = SBOptions.Text("TeamNameCourt1Team2")
            .Item("lblCourt2Team1").Text = SBOptions.Text("TeamNameCourt2Team1")
            .Item("lblCourt2Team2").Text = SBOptions.Text("TeamNameCourt2Team2")
            .Item("lblPeriod").Text = SBOptions.Text("PeriodHalf")
            .Item("lblPossCourt1").Text = SBOptions.Text("Possession")
            .Item("lblPossCourt2").Text = SBOptions.Text("Possession")
            CType(.Item("picTeamLogoHome"), PictureBox).Image = LoadPicture("TeamLogoHome")
            CType(.Item("picTeamLogoVisitor"), PictureBox).Image = LoadPicture("TeamLogoVisitor")
            CType(.Item("picScoreboard"), PictureBox).Image = LoadPicture("Scoreboard")
        End With
    End Sub

    Private Function LoadPicture(ByVal sName As String) As Image
        Dim sFile As String = SBOptions.Picture(sName)

        If Not IO.File.Exists(sFile) Then Return Nothing
        ' Read from a copy, so the file is not kept locked. A file that is no picture shows none.
        Try
            Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sFile)))
        Catch ex As ArgumentException
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Shows the keys in force, by action.
    ''' </summary>
    Friend Sub ShowHelp()
        Dim sHelp As String = ""

        For i As Integer = 0 To m_sKeyActions.GetUpperBound(0)
            sHelp &= m_sKeyActions(i, 1) & ": " & SBOptions.Key(m_sKeyActions(i, 0)).ToString() & vbCrLf
        Next
        sHelp &= "Full screen: F11"
        MsgBox(sHelp, MsgBoxStyle.Information, "Help - Keys")
    End Sub

    'Period clock, timeout and time display
    Friend Sub PeriodClockStartStop()
        If hPeriodTime.Running Then
            hPeriodTime.StopTiming()
        Else
            hPeriodTime.StartTiming()
        End If
    End Sub

    Friend Sub PeriodClockReset()
        hPeriodTime.StopTiming()
        hPeriodTime.Time = PeriodClockStart()
        ShowTime()
    End Sub

    ''' <summary>
    ''' Where the period clock starts: at the period length counting down, at 0 counting up.
    ''' </summary>
    Private Function PeriodClockStart() As TimeSpan
        If hPeriodTime.CountDirection = TimeKeeper.CountDirectionEnum.Up Then Return TimeSpan.Zero
        Return SBOptions.Time("PeriodLength")
    End Function

    ''' <summary>
    ''' Starts a timeout, or ends the one that is running.
    ''' </summary>
    Friend Sub TimeOutPressed()
        If m_bTimeOut Then
            EndTimeOut()
        Else
            hPeriodTime.StopTiming()
            hTimeOut.Time = SBOptions.Time("TimeOutLength")
            hTimeOut.StartTiming()
            m_bTimeOut = True
            lblTimeout.Visible = True
            frmController.lblTimeout.Visible = True
        End If
        ShowTime()
    End Sub

    Private Sub EndTimeOut()
        hTimeOut.StopTiming()
        m_bTimeOut = False
        lblTimeout.Visible = False
        frmController.lblTimeout.Visible = False
    End Sub

    ''' <summary>
    ''' Switches the time display between the game clock and the time of day; the game clock
    ''' goes on meanwhile.
    ''' </summary>
    Friend Sub GameClockSwitch()
        m_bShowClock = Not m_bShowClock
        ShowTime()
    End Sub

    Private Sub tmrClocks_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClocks.Tick
        ' The period ends at 0 counting down, or at the period length counting up.
        If hPeriodTime.Running Then
            If hPeriodTime.CountDirection = TimeKeeper.CountDirectionEnum.Down Then
                If hPeriodTime.Time = TimeSpan.Zero Then
                    hPeriodTime.StopTiming()
                    PlaySound("EndOfPeriod")
                End If
            ElseIf hPeriodTime.Time >= SBOptions.Time("PeriodLength") Then
                hPeriodTime.StopTiming()
                hPeriodTime.Time = SBOptions.Time("PeriodLength")
                PlaySound("EndOfPeriod")
            End If
        End If

        If m_bTimeOut AndAlso hTimeOut.Time = TimeSpan.Zero Then
            EndTimeOut()
            PlaySound("EndOfTimeOut")
        End If
        ShowTime()
    End Sub

    Private Sub ShowTime()
        Dim sTime As String

        If m_bShowClock Then
            sTime = Format(Now, "HH:mm")
        ElseIf m_bTimeOut Then
            sTime = FormatTime(hTimeOut.Time, True)
        Else
            sTime = FormatTime(hPeriodTime.Time, hPeriodTime.CountDirection = TimeKeeper.CountDirectionEnum.Down)
        End If
        ledtPeriodTime.Text = sTime
        frmController.ledtPeriodTime.Text = sTime
    End Sub

    ''' <summary>
    ''' Minutes:seconds. Counting down, part of a second shows as a whole one, so 00:00 shows only
    ''' at the end.
    ''' </summary>
    Private Function FormatTime(ByVal tsTime As TimeSpan, ByVal bRoundUp As Boolean) As String
        Dim lSeconds As Long

        If bRoundUp Then
            lSeconds = CLng(Math.Ceiling(tsTime.TotalSeconds))
        Else
            lSeconds = CLng(Math.Floor(tsTime.TotalSeconds))
        End If
        Return Format(lSeconds \ 60, "00") & ":" & Format(lSeconds Mod 60, "00")
    End Function

    'Sounds
    ''' <summary>
    ''' Sounds the buzzer over and over until BuzzerStop. Key repeat calls this again while the key
    ''' is held, so a buzzer already sounding is left as it is.
    ''' </summary>
    Friend Sub BuzzerStart()
        If m_oBuzzer Is Nothing AndAlso IO.File.Exists(SBOptions.Sound("Buzzer")) Then
            Dim oPlayer As New Media.SoundPlayer(SBOptions.Sound("Buzzer"))
            m_oBuzzer = oPlayer
            Threading.ThreadPool.QueueUserWorkItem(Sub() BuzzerLoop(oPlayer))
        End If
    End Sub

    ''' <summary>
    ''' Plays the buzzer again and again while m_oBuzzer holds the player of this loop. A player
    ''' sounds once only (Mono), so each play takes a new one. Mono's PlaySync returns as soon as
    ''' the sound is handed on, so the next play waits until the sound's length has passed.
    ''' </summary>
    Private Sub BuzzerLoop(ByVal oPlayer As Media.SoundPlayer)
        Dim oNext As Media.SoundPlayer = oPlayer
        Dim tsLength As TimeSpan = SoundLength(oPlayer.SoundLocation)
        Do
            oPlayer = oNext
            Dim oWatch As Stopwatch = Stopwatch.StartNew()
            oPlayer.PlaySync()
            Dim tsLeft As TimeSpan = tsLength - oWatch.Elapsed
            If tsLeft > TimeSpan.Zero Then Threading.Thread.Sleep(tsLeft)
            oNext = New Media.SoundPlayer(oPlayer.SoundLocation)
        Loop While Threading.Interlocked.CompareExchange(m_oBuzzer, oNext, oPlayer) Is oPlayer
    End Sub

    ''' <summary>
    ''' The length of a WAV file's sound: what follows its 44-byte header, over the bytes a second
    ''' that the header gives at offset 28.
    ''' </summary>
    Private Function SoundLength(ByVal sFile As String) As TimeSpan
        Dim bHeader(31) As Byte
        Using oFile As IO.FileStream = IO.File.OpenRead(sFile)
            oFile.Read(bHeader, 0, bHeader.Length)
            Return TimeSpan.FromSeconds((oFile.Length - 44) / Math.Max(BitConverter.ToInt32(bHeader, 28), 1))
        End Using
    End Function

    Friend Sub BuzzerStop()
        Dim oPlayer As Media.SoundPlayer = Threading.Interlocked.Exchange(m_oBuzzer, Nothing)
        If Not oPlayer Is Nothing Then oPlayer.Stop()
    End Sub

    Private Sub PlaySound(ByVal sName As String)
        If IO.File.Exists(SBOptions.Sound(sName)) Then
            Call New Media.SoundPlayer(SBOptions.Sound(sName)).Play()
        End If
    End Sub

    'Scores and period
    Friend Sub ScoreCourt1Team1Plus1()
        hScoreCourt1Team1.Value += 1
    End Sub

    Friend Sub ScoreCourt1Team2Plus1()
        hScoreCourt1Team2.Value += 1
    End Sub

    Friend Sub ScoreCourt2Team1Plus1()
        hScoreCourt2Team1.Value += 1
    End Sub

    Friend Sub ScoreCourt2Team2Plus1()
        hScoreCourt2Team2.Value += 1
    End Sub

    Friend Sub PeriodPlus1()
        hPeriod.Value += 1
    End Sub

    Friend Sub PeriodMinus1()
        hPeriod.Value -= 1
    End Sub

    'Possession
    Friend Sub PossCourt1Team1()
        ShowPossession(1, 1)
    End Sub

    Friend Sub PossCourt1Team2()
        ShowPossession(1, 2)
    End Sub

    Friend Sub PossCourt1None()
        ShowPossession(1, 0)
    End Sub

    Friend Sub PossCourt2Team1()
        ShowPossession(2, 1)
    End Sub

    Friend Sub PossCourt2Team2()
        ShowPossession(2, 2)
    End Sub

    Friend Sub PossCourt2None()
        ShowPossession(2, 0)
    End Sub

    ''' <summary>
    ''' Lights the court's arrow for that team on both windows and darkens the other; team 0
    ''' darkens both. Dark is the numbers' background colour.
    ''' </summary>
    Private Sub ShowPossession(ByVal iCourt As Integer, ByVal iTeam As Integer)
        m_iPossession(iCourt) = iTeam
        For Each oForm As Form In New Form() {Me, frmController}
            For iArrow As Integer = 1 To 2
                oForm.Controls("lblPossCourt" & iCourt & "Team" & iArrow).ForeColor = _
                    SBOptions.Color(If(iArrow = iTeam, "PossLights", "NumberBackground"))
            Next
        Next
    End Sub

    'New game and score phrase
    Friend Sub NewGameWithPrompt()
        If MsgBox("Are you sure you want to start a new game?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "New Game?") = MsgBoxResult.Yes Then
            NewGame()
        End If
    End Sub

    ''' <summary>
    ''' Scores 0, period 1, the period clock stopped at its start, no possession and no timeout.
    ''' </summary>
    Private Sub NewGame()
        hScoreCourt1Team1.Value = 0
        hScoreCourt1Team2.Value = 0
        hScoreCourt2Team1.Value = 0
        hScoreCourt2Team2.Value = 0
        hPeriod.Value = 1
        If m_bTimeOut Then EndTimeOut()
        PeriodClockReset()
        ShowPossession(1, 0)
        ShowPossession(2, 0)
    End Sub

    ''' <summary>
    ''' Shows one of the score phrases, picked at random, for the set number of seconds.
    ''' </summary>
    Friend Sub ShowScorePhrase()
        Dim sPhrases As New List(Of String)

        For Each sLine As String In Split(SBOptions.Text("ScorePhrases"), vbLf)
            If sLine.Trim() <> "" Then sPhrases.Add(sLine.Trim())
        Next
        If sPhrases.Count = 0 Then Exit Sub

        lblScorePhrase.Text = sPhrases(m_oRandom.Next(sPhrases.Count))
        lblScorePhrase.Visible = True
        tmrScorePhrase.Stop()
        tmrScorePhrase.Interval = CInt(CDec(SBOptions.Text("ScorePhraseDuration")) * 1000)
        tmrScorePhrase.Start()
    End Sub

    Private Sub tmrScorePhrase_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrScorePhrase.Tick
        tmrScorePhrase.Stop()
        lblScorePhrase.Visible = False
    End Sub

End Class
