' Edits the program's option set on a private working copy and commits it only when the dialog
' closes with OK. On load, the shared SBOptions are copied into PageOptionStore. The key and
' colour transfer helpers and the selector controls are then filled from that copy. Each control's
' change or click handler writes its new value back under a fixed key name. On an OK close the
' copy is pushed back into SBOptions and saved to the registry, and any other close drops it.
Option Strict On
Imports GALRARIX.Options
Imports GALRARIX.Timing
Imports GALRARIX.LED

Friend Class frmOptions
    ''' <summary>
    ''' Working copy that the page edits; SBOptions is untouched until an OK close, so Cancel needs
    ''' no undo step.
    ''' </summary>
    Private PageOptionStore As New OptionStore
    ''' <summary>
    ''' Both transfer helpers receive this same working store when they are constructed, so their
    ''' loads and default resets act on the copy rather than on SBOptions.
    ''' </summary>
    Private KeyT As New KeyTransfer(PageOptionStore)
    Private ColorT As New ColorTransfer(PageOptionStore)

    ''' <summary>
    ''' Runs after Close from either button or any other close. Only an OK result commits: the whole
    ''' working store replaces SBOptions and is then written under cAppName.
    ''' </summary>
    Private Sub frmOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            SBOptions.Copy(PageOptionStore)
            ' The copy must come before the save, otherwise the registry would receive the
            ' previous options.
            SBOptions.SaveToRegistry(cAppName)
        End If

        ' The form is disposed on every close, so each showing of the options dialog needs a new
        ' instance.
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Order matters here. The working store is filled from SBOptions first. Each key and colour
    ''' selector is registered under its store key before LoadFromStore reads values into it, and
    ''' the plain controls are read last. Key names used here must match the ones the handlers below
    ''' write, such as "SelectedThicknes" and "EndOfTimeOut", or a value would load from one entry
    ''' and save to another.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Make a clean copy of the options
        PageOptionStore.Copy(SBOptions)

        'Setup the key transfer
        KeyT.AddKeySelect(ksStartStopClock, "StartStopClock")
        KeyT.AddKeySelect(ksResetClock, "ResetClock")
        KeyT.AddKeySelect(ksGameClockSwitch, "GameClockSwitch")
        KeyT.AddKeySelect(ksBuzzer, "Buzzer")
        KeyT.AddKeySelect(ksShowScorePhrase, "ShowScorePhrase")

        KeyT.AddKeySelect(ksC1T1ScorePlus1, "Court1Team1Plus1")
        KeyT.AddKeySelect(ksC1T2ScorePlus1, "Court1Team2Plus1")
        KeyT.AddKeySelect(ksC1T1Poss, "PossCourt1Team1")
        KeyT.AddKeySelect(ksC1NoPoss, "PossCourt1None")
        KeyT.AddKeySelect(ksC1T2Poss, "PossCourt1Team2")

        KeyT.AddKeySelect(ksC2T1ScorePlus1, "Court2Team1Plus1")
        KeyT.AddKeySelect(ksC2T2ScorePlus1, "Court2Team2Plus1")
        KeyT.AddKeySelect(ksC2T1Poss, "PossCourt2Team1")
        KeyT.AddKeySelect(ksC2NoPoss, "PossCourt2None")
        KeyT.AddKeySelect(ksC2T2Poss, "PossCourt2Team2")

        KeyT.AddKeySelect(ksPeriodPlus1, "PeriodPlus1")
        KeyT.AddKeySelect(ksNewGame, "NewGame")
        KeyT.AddKeySelect(ksTimeOut, "TimeOut")
        ' Called after the AddKeySelect calls, so the selectors registered above are filled from
        ' the working store.
        KeyT.LoadFromStore("")

        'Setup the color transfer
        ColorT.AddColorSelect(csFormBackground, "FormBackground")
        ColorT.AddColorSelect(csNumberBackground, "NumberBackground")
        ColorT.AddColorSelect(csPeriod, "Period")
        ColorT.AddColorSelect(csScores, "Scores")
        ColorT.AddColorSelect(csText, "Text")
        ColorT.AddColorSelect(csScorePhrase, "ScorePhrase")
        ColorT.AddColorSelect(csPeriodTime, "PeriodTime")
        ColorT.AddColorSelect(csPossLights, "PossLights")
        ColorT.AddColorSelect(csSelectedElement, "SelectedElement")
        ' As with the keys, the colours are loaded only after every AddColorSelect call above.
        ColorT.LoadFromStore("")

        'Load the selected items thickness
        udSelectedThickness.Value = CDec(PageOptionStore.Text("SelectedThicknes"))

        'Load the team settings
        tsCourt1.Text = PageOptionStore.Text("Court1")
        tsCourt2.Text = PageOptionStore.Text("Court2")
        tsTeamNameCourt1Team1.Text = PageOptionStore.Text("TeamNameCourt1Team1")
        tsTeamNameCourt1Team2.Text = PageOptionStore.Text("TeamNameCourt1Team2")
        tsTeamNameCourt2Team1.Text = PageOptionStore.Text("TeamNameCourt2Team1")
        tsTeamNameCourt2Team2.Text = PageOptionStore.Text("TeamNameCourt2Team2")
        psTeamLogoHome.Picture = PageOptionStore.Picture("TeamLogoHome")
        psTeamLogoVisitor.Picture = PageOptionStore.Picture("TeamLogoVisitor")
        psScoreboard.Picture = PageOptionStore.Picture("Scoreboard")

        'Load the sound options
        ssBuzzer.Sound = PageOptionStore.Sound("Buzzer")
        ssEndOfPeriod.Sound = PageOptionStore.Sound("EndOfPeriod")
        ssEndOfTimeout.Sound = PageOptionStore.Sound("EndOfTimeOut")

        'Load the scoreboard settings
        tsTitle.Text = PageOptionStore.Text("Title")
        tsPeriodHalf.Text = PageOptionStore.Text("PeriodHalf")
        tsPossession.Text = PageOptionStore.Text("Possession")
        ' Time and clock direction are read through typed accessors rather than Text, so these
        ' selectors receive a TimeSpan and a count-direction value directly.
        tsPeriodLength.Time = PageOptionStore.Time("PeriodLength")
        tsTimeOutLength.Time = PageOptionStore.Time("TimeOutLength")
        cdsPeriodDirection.ClockDirectionSetting = PageOptionStore.ClockDirection("PeriodDirection")
        ' Check states round-trip as text: CStr(CheckState.Checked) gives "1", and CType("1",
        ' CheckState) turns it back into Checked. Likewise "0" is Unchecked and "2" is
        ' Indeterminate.
        chkShowControlScreen.CheckState = CType(PageOptionStore.Text("ShowControlScreen"), CheckState)
        chkSaveWindowState.CheckState = CType(PageOptionStore.Text("SaveWindowState"), CheckState)
        chkShowScores.CheckState = CType(PageOptionStore.Text("ShowScores"), CheckState)
        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")
        txtScorePhrases.Text = PageOptionStore.Text("ScorePhrases")
        ' If the stored duration is missing or not numeric, the conversion throws. The exception
        ' is swallowed and the control keeps its current value, so the settings loaded above stay
        ' in place.
        Try
            nudScorePhraseDuration.Value = CType(PageOptionStore.Text("ScorePhraseDuration"), Decimal)
        Catch ex As Exception
            'didn't set it
        End Try

    End Sub

    ''' <summary>
    ''' FormClosed reads the DialogResult set here, so it must be assigned before Close; Cancel
    ''' leaves SBOptions as it was.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' After a Yes, the key selectors are refilled from defaults through KeyT, which acts on the
    ''' working store; a No changes nothing.
    ''' </summary>
    Private Sub btnResetKeys_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetKeys.Click
        Dim Response As Integer

        Response = MsgBox("Are you sure you want to reset all keys?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset All Keys?")
        If Response = MsgBoxResult.Yes Then
            KeyT.LoadFromDefaults("")
        End If

    End Sub

    ''' <summary>
    ''' Same confirmation pattern as the key reset, applied to the colour selectors through ColorT.
    ''' </summary>
    Private Sub btnResetColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetColors.Click
        Dim Response As Integer

        'Confirm they want to reset the colors
        Response = MsgBox("Are you sure you want to reset all colors?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset All Colors?")
        If Response = MsgBoxResult.Yes Then

            'reset the colors
            ColorT.LoadFromDefaults("")

        End If

    End Sub

    ''' <summary>
    ''' Stores the number as text under "SelectedThicknes", the same key Load reads with CDec. A
    ''' value of 2 is saved as "2" and read back as 2, so the stored text must parse as a decimal
    ''' for Load to succeed.
    ''' </summary>
    Private Sub udSelectedThickness_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udSelectedThickness.ValueChanged
        PageOptionStore.Text("SelectedThicknes") = CStr(udSelectedThickness.Value)
    End Sub

    ''' <summary>
    ''' Picture selectors report the new picture as a string, which is stored unchanged under the
    ''' key Load reads it from.
    ''' </summary>
    Private Sub psTeamLogoHome_PictureChanged(ByRef sender As GALRARIX.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoHome.PictureChanged
        PageOptionStore.Picture("TeamLogoHome") = NewPicture
    End Sub

    Private Sub psTeamLogoVisitor_PictureChanged(ByRef sender As GALRARIX.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoVisitor.PictureChanged
        PageOptionStore.Picture("TeamLogoVisitor") = NewPicture
    End Sub

    ''' <summary>
    ''' The sound, time, digit type and clock direction handlers share one pattern. The selector
    ''' raises its changed event with the new value, and the handler writes it under the key Load
    ''' read it from.
    ''' </summary>
    Private Sub ssBuzzer_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssBuzzer.SoundChanged
        PageOptionStore.Sound("Buzzer") = NewSound
    End Sub

    Private Sub ssEndOfPeriod_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssEndOfPeriod.SoundChanged
        PageOptionStore.Sound("EndOfPeriod") = NewSound
    End Sub

    ''' <summary>
    ''' Only the selector is set here. The working store changes only if assigning Sound makes the
    ''' selector raise SoundChanged, which the handler above records.
    ''' </summary>
    Private Sub ssBuzzer_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssBuzzer.DefaultClicked
        ssBuzzer.Sound = PageOptionStore.SoundDefault("Buzzer")
    End Sub

    Private Sub ssEndOfPeriod_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssEndOfPeriod.DefaultClicked
        ssEndOfPeriod.Sound = PageOptionStore.SoundDefault("EndOfPeriod")
    End Sub

    ''' <summary>
    ''' The text handlers mirror each field into the store on every change, so the store always
    ''' holds what is on screen when OK is pressed.
    ''' </summary>
    Private Sub tsTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTitle.TextChanged
        PageOptionStore.Text("Title") = tsTitle.Text
    End Sub

    Private Sub tsPeriodHalf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPeriodHalf.TextChanged
        PageOptionStore.Text("PeriodHalf") = tsPeriodHalf.Text
    End Sub

    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As GALRARIX.Options.DigitTypeSelect, ByVal NewSetting As GALRARIX.LED.LEDTypeEnum) Handles dsDigitType.DigitTypeChanged
        PageOptionStore.DigitType("DigitType") = NewSetting
    End Sub

    Private Sub tsPeriodLength_TimeChanged(ByRef sender As GALRARIX.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsPeriodLength.TimeChanged
        PageOptionStore.Time("PeriodLength") = NewTime
    End Sub

    Private Sub chkShowControlScreen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.CheckedChanged

    End Sub

    Private Sub chkShowControlScreen_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.CheckStateChanged

    End Sub

    Private Sub chkShowControlScreen_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkShowControlScreen.Validating

    End Sub

    ''' <summary>
    ''' With AutoCheck, Click is raised after the box has toggled, so Checked here means the user
    ''' just turned it on. If the feature check returns Disable, the box is forced back to Unchecked
    ''' before the state is stored, so a refused request is saved as "0".
    ''' </summary>
    Private Sub chkShowControlScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.Click
        'if checking to show, check if feature enabled

        If chkShowControlScreen.CheckState = CheckState.Checked Then
            If MyReg.FeatureEnable(1018, "Control Screen") = GALRARIX.Registration.RegMain.FeatureStateReturn.Disable Then
                chkShowControlScreen.CheckState = CheckState.Unchecked
            End If
        End If

        ' The state is stored on every click, whether or not it was forced back.
        PageOptionStore.Text("ShowControlScreen") = CStr(chkShowControlScreen.CheckState)
    End Sub

    Private Sub tsCourt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsCourt1.TextChanged
        PageOptionStore.Text("Court1") = tsCourt1.Text
    End Sub

    Private Sub tsCourt2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsCourt2.TextChanged
        PageOptionStore.Text("Court2") = tsCourt2.Text
    End Sub

    Private Sub tsTeamNameCourt1Team1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameCourt1Team1.TextChanged
        PageOptionStore.Text("TeamNameCourt1Team1") = tsTeamNameCourt1Team1.Text
    End Sub

    Private Sub tsTeamNameCourt1Team2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameCourt1Team2.TextChanged
        PageOptionStore.Text("TeamNameCourt1Team2") = tsTeamNameCourt1Team2.Text
    End Sub

    Private Sub tsTeamNameCourt2Team1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameCourt2Team1.TextChanged
        PageOptionStore.Text("TeamNameCourt2Team1") = tsTeamNameCourt2Team1.Text
    End Sub

    Private Sub tsTeamNameCourt2Team2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameCourt2Team2.TextChanged
        PageOptionStore.Text("TeamNameCourt2Team2") = tsTeamNameCourt2Team2.Text
    End Sub

    Private Sub ksC1T1ScorePlus1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ksC1T1ScorePlus1.Load

    End Sub

    Private Sub ksC1NoPoss_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ksC1NoPoss.Load

    End Sub

    Private Sub psScoreboard_PictureChanged(ByRef sender As GALRARIX.Options.PictureSelect, ByVal NewPicture As String) Handles psScoreboard.PictureChanged
        PageOptionStore.Picture("Scoreboard") = NewPicture
    End Sub

    Private Sub cdsPeriodDirection_ClockDirectionChanged(ByRef sender As GALRARIX.Options.ClockDirectionSelect, ByVal NewSetting As GALRARIX.Timing.TimeKeeper.CountDirectionEnum) Handles cdsPeriodDirection.ClockDirectionChanged
        PageOptionStore.ClockDirection("PeriodDirection") = NewSetting
    End Sub

    ''' <summary>
    ''' Prints only the form's client area, in landscape, on the printer chosen in the dialog;
    ''' cancelling the dialog prints nothing.
    ''' </summary>
    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintForm.Click

        ' Show the print dialog and get the results.
        If PrintDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            ' Print the form.
            Me.PrintForm1.PrinterSettings = Me.PrintDialog1.PrinterSettings
            Me.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
            Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
    End Sub

    ''' <summary>
    ''' Click, not CheckedChanged, records the state, so only a user click updates the store. The
    ''' assignment made in Load does not write back.
    ''' </summary>
    Private Sub chkSaveWindowState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSaveWindowState.Click
        PageOptionStore.Text("SaveWindowState") = CStr(chkSaveWindowState.CheckState)
    End Sub

    Private Sub tsPossession_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPossession.TextChanged
        PageOptionStore.Text("Possession") = tsPossession.Text
    End Sub

    ''' <summary>
    ''' Only the period-half and possession labels are reset, to "Period" and "POSS"; the title,
    ''' court and team names keep their values. The new text reaches the working store through the
    ''' TextChanged handlers, not directly here.
    ''' </summary>
    Private Sub btnResetAllText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAllText.Click
        Dim Response As Integer

        'ask if sure
        Response = MsgBox("Are you sure you want to reset all text?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset All Text?")

        If Response = MsgBoxResult.Yes Then

            'reset settings
            tsPeriodHalf.Text = "Period"
            tsPossession.Text = "POSS"

        End If

    End Sub

    ''' <summary>
    ''' Same as the other default buttons, using the "EndOfTimeOut" key that Load and the change
    ''' handler below also use.
    ''' </summary>
    Private Sub ssEndOfTimeout_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssEndOfTimeout.DefaultClicked
        ssEndOfTimeout.Sound = PageOptionStore.SoundDefault("EndOfTimeOut")
    End Sub

    Private Sub ssEndOfTimeout_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssEndOfTimeout.SoundChanged
        PageOptionStore.Sound("EndOfTimeOut") = NewSound
    End Sub

    Private Sub tsTimeOutLength_TimeChanged(ByRef sender As GALRARIX.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsTimeOutLength.TimeChanged
        PageOptionStore.Time("TimeOutLength") = NewTime
    End Sub

    ''' <summary>
    ''' Stored as the numeric CheckState text, matching the CType conversion in Load.
    ''' </summary>
    Private Sub chkShowScores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowScores.Click
        PageOptionStore.Text("ShowScores") = CStr(chkShowScores.CheckState)
    End Sub

    Private Sub txtScorePhrases_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScorePhrases.TextChanged
        PageOptionStore.Text("ScorePhrases") = txtScorePhrases.Text
    End Sub

    ''' <summary>
    ''' The duration is kept as text, so 5 becomes "5", and Load converts it back with CType inside
    ''' a Try.
    ''' </summary>
    Private Sub nudScorePhraseDuration_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudScorePhraseDuration.ValueChanged
        PageOptionStore.Text("ScorePhraseDuration") = CStr(nudScorePhraseDuration.Value)
    End Sub

End Class
