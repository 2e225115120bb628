' Acts as the operator's control panel for the scoreboard form, frmScoreboard. Button clicks,
' possession-label clicks, buzzer press and release, and most keystrokes are forwarded to that
' form's methods or written straight into its fields. On load it records control geometry for
' stretching, restores the saved window placement if that option is on, and groups labels for
' automatic font sizing. Each resize re-stretches the layout under a redraw cover and refreshes
' those fonts. Arrow keys are claimed as input keys so the key handlers see them, except when a
' text box or time selector has focus.
Imports PowerPacks = Microsoft.VisualBasic.PowerPacks
Imports Common = GALRARIX.Common

Friend Class frmController

    ''' <summary>
    ''' Window name passed to WindowState together with cAppName, so this form's saved placement is
    ''' kept under its own name.
    ''' </summary>
    Private Const cWindowName As String = "Control"
    ''' <summary>
    ''' Created in Load; SizeChanged does nothing while this is still Nothing, so any resize before
    ''' Load is ignored.
    ''' </summary>
    Private m_oStretch As Common.Stretch
    ''' <summary>
    ''' Set in Load; FormClosed skips saving when it is Nothing.
    ''' </summary>
    Private m_oWindowState As Common.WindowState
    ''' <summary>
    ''' Bound to this form at construction; SizeChanged wraps the stretch step between its Cover and
    ''' Uncover calls.
    ''' </summary>
    Private m_oCover As New Common.RedrawCover(Me)

    ''' <summary>
    ''' Each TextAutoSize field is built in Load over one or more labels passed together as a group.
    ''' The five are created one after another, so SizeChanged tests only tasTitle before refreshing
    ''' all of them.
    ''' </summary>
    Private tasTitle As Common.TextAutoSize
    Private tasTeamNames As Common.TextAutoSize
    Private tasCourtNames As Common.TextAutoSize
    Private tasPeriod As Common.TextAutoSize
    Private tasPossession As Common.TextAutoSize


    'Start Stop Clockcontrols
    Private Sub btnStartStopClock_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frmScoreboard.PeriodClockStartStop()
    End Sub

    Private Sub btnResetClock_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frmScoreboard.PeriodClockReset()
    End Sub

    Private Sub btnPeriodPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmScoreboard.PeriodPlus1()
    End Sub

    Private Sub btnPeriodMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmScoreboard.PeriodMinus1()
    End Sub

    'Other controls
    Private Sub frmController_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not m_oWindowState Is Nothing Then
            m_oWindowState.Save()
        End If
    End Sub

    Private Sub frmController_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Passes the live event args, so anything the scoreboard sets on them, such as Cancel,
        ' applies to this form's own close.
        frmScoreboard.CloseScoreboard(e)
    End Sub

    Private Sub frmController_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' With a text box or time selector focused, Left and Right return here so they move the
        ' text cursor. Up and Down still fall through to the forwarding below.
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                If ActiveControlIsInputField() = True Then Exit Sub
        End Select
        Select Case e.KeyCode
            Case Keys.F11
                ' F11 toggles full screen and hides the highlight, whose position belonged to the
                ' old layout.
                m_oWindowState.FlipFullScreen()
                MyHighlight.SelectedElement(Nothing, False)
            Case Else
                ' Every other key, including arrows that got past the check above, goes to the
                ' scoreboard's own KeyDown handler with this form's sender and args.
                frmScoreboard.frmScoreboard_KeyDown(sender, e)
        End Select
    End Sub

    Private Function ActiveControlIsInputField() As Boolean
        'See if keypresses should go to the text box or move the highlight
        'This allows the arrow keys to be used to move the text cursor
        Select Case True
            Case TypeOf (ActiveControl) Is TextBox
                Return True
            ' A TimeSelect counts as an input field, so the arrow keys stay with the time editor.
            Case TypeOf (Me.ActiveControl) Is GALRARIX.Options.TimeSelect
                Return True
            Case Else
                Return False
        End Select
    End Function

    Private Sub frmController_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        frmScoreboard.frmScoreboard_KeyUp(sender, e)
    End Sub

    Private Sub frmController_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Records the current control bounds as the baseline that StretchProps later scales from.
        ' This must exist before SizeChanged can do any work.
        m_oStretch = New Common.Stretch(Me, Nothing)
        m_oStretch.RecordProps()

        m_oWindowState = New Common.WindowState(cAppName, _
                                                cWindowName, Me)
        ' Window placement is restored only when the option allows it. If restoring changes the
        ' size, SizeChanged runs with m_oStretch ready but the tas fields still Nothing, which is
        ' why those are tested separately there.
        If modScoreboard.SaveWindowState() Then
            m_oWindowState.Load()
        End If

        Me.tasTitle = New Common.TextAutoSize(False, Me.lblTitle)
        ' All four team-name labels share one sizing group; court names, period and possession
        ' labels each get their own.
        Me.tasTeamNames = New Common.TextAutoSize(False, Me.lblCourt1Team1, Me.lblCourt1Team2, Me.lblCourt2Team1, Me.lblCourt2Team2)
        Me.tasCourtNames = New Common.TextAutoSize(False, Me.lblCourt1, Me.lblCourt2)
        Me.tasPeriod = New Common.TextAutoSize(False, Me.lblPeriod)
        Me.tasPossession = New Common.TextAutoSize(False, Me.lblPossCourt1, Me.lblPossCourt2)
    End Sub

    Private Sub frmController_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If Not IsNothing(m_oStretch) Then
            ' The cover stays up only while StretchProps moves and resizes the controls, then
            ' comes down.
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()

            ' Done on every resize after stretching, as the controls have moved.
            MyHighlight.SelectedElement(Nothing, False) ' Hides the highlight

            If IsNothing(tasTitle) = False Then
                tasTitle.RefreshFont()
                tasTeamNames.RefreshFont()
                tasCourtNames.RefreshFont()
                tasPeriod.RefreshFont()
                tasPossession.RefreshFont()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus landing on a button, the time selector or a shape clears the selection. Only the LED
    ''' elements in the handler below select anything.
    ''' </summary>
    Private Sub HighlightNothing_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPeriodReset.Enter, btnPeriodStartStop.Enter, _
        tsPeriodTime.Enter, btnPeriodSet.Enter, _
        btnCourt1Team1Plus1.Enter, btnCourt1Team1Minus1.Enter, _
        btnCourt1Team2Plus1.Enter, btnCourt1Team2Minus1.Enter, _
        btnCourt2Team1Plus1.Enter, btnCourt2Team1Minus1.Enter, _
        btnCourt2Team2Plus1.Enter, btnCourt2Team2Minus1.Enter, _
        btnPeriodMinus1.Enter, btnPeriodPlus1.Enter, _
        btnNewGame.Enter, btnExit.Enter, btnClockSwitch.Enter, _
        btnHelp.Enter, btnOptions.Enter, btnBuzzer.Enter, _
        btnTimeout.Enter, btnShowScorePhrase.Enter, _
        shpInner.Enter, shpOuter.Enter
        MyHighlight.SelectNothing()
    End Sub

    Private Sub HighlightElement_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lednPeriod.Enter, lednCourt1Team1.Enter, lednCourt2Team1.Enter, _
                                        lednCourt1Team2.Enter, lednCourt2Team2.Enter, ledtPeriodTime.Enter
        ' The focused LED element itself becomes the selected element.
        MyHighlight.SelectedElement(sender, False)
    End Sub

    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown, _
        btnPeriodReset.PreviewKeyDown, btnPeriodStartStop.PreviewKeyDown, _
        btnPeriodSet.PreviewKeyDown, _
        btnCourt1Team1Plus1.PreviewKeyDown, btnCourt1Team1Minus1.PreviewKeyDown, _
        btnCourt1Team2Plus1.PreviewKeyDown, btnCourt1Team2Minus1.PreviewKeyDown, _
        btnCourt2Team1Plus1.PreviewKeyDown, btnCourt2Team1Minus1.PreviewKeyDown, _
        btnCourt2Team2Plus1.PreviewKeyDown, btnCourt2Team2Minus1.PreviewKeyDown, _
        btnPeriodMinus1.PreviewKeyDown, btnPeriodPlus1.PreviewKeyDown, _
        btnNewGame.PreviewKeyDown, btnExit.PreviewKeyDown, btnClockSwitch.PreviewKeyDown, _
        btnHelp.PreviewKeyDown, btnOptions.PreviewKeyDown, btnBuzzer.PreviewKeyDown, _
        btnTimeout.PreviewKeyDown, btnShowScorePhrase.PreviewKeyDown, _
        shpInner.PreviewKeyDown, shpOuter.PreviewKeyDown
        ' Marking arrows as input keys stops WinForms from spending them on focus navigation, so
        ' they reach the form's KeyDown. tsPeriodTime is not in this list.
        If (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right) Or (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Then
            e.IsInputKey = True
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Builds a UserClosing args object with Cancel False and takes the same scoreboard close
        ' path as closing the window.
        frmScoreboard.CloseScoreboard(New FormClosingEventArgs(CloseReason.UserClosing, False))
    End Sub

    Private Sub btnPeriodStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodStartStop.Click
        frmScoreboard.PeriodClockStartStop()
    End Sub

    Private Sub btnPeriodReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodReset.Click
        frmScoreboard.PeriodClockReset()
    End Sub

    Private Sub btnPeriodSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodSet.Click
        ' The edited time reaches the scoreboard only when Set is pressed, not while it is being
        ' changed.
        frmScoreboard.hPeriodTime.Time = Me.tsPeriodTime.Time
    End Sub

    Private Sub btnCourt1Team1Plus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt1Team1Plus1.Click
        frmScoreboard.ScoreCourt1Team1Plus1()
    End Sub

    Private Sub btnCourt1Team2Plus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt1Team2Plus1.Click
        frmScoreboard.ScoreCourt1Team2Plus1()
    End Sub

    Private Sub btnCourt2Team1Plus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt2Team1Plus1.Click
        frmScoreboard.ScoreCourt2Team1Plus1()
    End Sub

    Private Sub btnCourt2Team2Plus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt2Team2Plus1.Click
        frmScoreboard.ScoreCourt2Team2Plus1()
    End Sub

    Private Sub btnCourt1Team1Minus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt1Team1Minus1.Click
        ' Minus buttons adjust the value in place rather than through a scoreboard method: Val
        ' parses the current text and 1 is subtracted. For example, "7" becomes 6, and a
        ' non-numeric value parses as 0 and gives -1.
        frmScoreboard.hScoreCourt1Team1.Value = Val(frmScoreboard.hScoreCourt1Team1.Value) - 1
    End Sub

    ''' <summary>
    ''' These _1 handlers are the ones wired by Handles to the period buttons.
    ''' </summary>
    Private Sub btnPeriodPlus1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodPlus1.Click
        frmScoreboard.PeriodPlus1()
    End Sub

    Private Sub btnPeriodMinus1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodMinus1.Click
        frmScoreboard.PeriodMinus1()
    End Sub

    Private Sub btnCourt1Team2Minus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt1Team2Minus1.Click
        frmScoreboard.hScoreCourt1Team2.Value = Val(frmScoreboard.hScoreCourt1Team2.Value) - 1
    End Sub

    Private Sub btnCourt2Team1Minus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt2Team1Minus1.Click
        frmScoreboard.hScoreCourt2Team1.Value = Val(frmScoreboard.hScoreCourt2Team1.Value) - 1
    End Sub

    Private Sub btnCourt2Team2Minus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourt2Team2Minus1.Click
        frmScoreboard.hScoreCourt2Team2.Value = Val(frmScoreboard.hScoreCourt2Team2.Value) - 1
    End Sub

    Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click
        frmScoreboard.NewGameWithPrompt()
    End Sub

    Private Sub lblPossCourt1Team1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPossCourt1Team1.Click
        ' Clicking a team's possession label gives that team possession on that court.
        frmScoreboard.PossCourt1Team1()
    End Sub

    Private Sub lblPossCourt1Team2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPossCourt1Team2.Click
        frmScoreboard.PossCourt1Team2()
    End Sub

    Private Sub lblPossCourt2Team1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPossCourt2Team1.Click
        frmScoreboard.PossCourt2Team1()
    End Sub

    Private Sub lblPossCourt2Team2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPossCourt2Team2.Click
        frmScoreboard.PossCourt2Team2()
    End Sub

    Private Sub lblPossCourt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPossCourt1.Click
        ' Clicking a court's possession label calls the None variant for that court, as opposed to
        ' the per-team labels above.
        frmScoreboard.PossCourt1None()
    End Sub

    Private Sub lblPossCourt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPossCourt2.Click
        frmScoreboard.PossCourt2None()
    End Sub

    Private Sub btnClockSwitch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClockSwitch.Click
        frmScoreboard.GameClockSwitch()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmScoreboard.ShowHelp()
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmScoreboard.ShowOptions()
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' Scales the PowerPacks shapes in ShapeContainer1 by the same factor first, then lets the
        ' base class scale the ordinary controls.
        Common.CommonFunctions.ScaleShapes(Me.ShapeContainer1, factor, specified)
        MyBase.ScaleControl(factor, specified)
    End Sub


    Private Sub btnBuzzer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseDown
        ' The buzzer follows the mouse button: it starts on press and BuzzerStop is called on
        ' release, rather than firing once on Click.
        frmScoreboard.BuzzerStart()
    End Sub

    Private Sub btnBuzzer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseUp
        frmScoreboard.BuzzerStop()
    End Sub

    Private Sub btnTimeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeout.Click
        ' Timeouts are handled wholly by the scoreboard form.
        frmScoreboard.TimeOutPressed()
    End Sub

    Private Sub btnShowScorePhrase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowScorePhrase.Click
        ' The score phrase is shown by the scoreboard form; this button only triggers it.
        frmScoreboard.ShowScorePhrase()
    End Sub
End Class
