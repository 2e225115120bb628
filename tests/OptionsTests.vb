Imports Basketball_Scoreboard_Dual
Imports GALRARIX.LED

''' <summary>
''' The Options dialog, as the Control Screen's Options button opens it.
''' </summary>
<TestFixture>
Public Class OptionsTests
    Inherits ControlScreenFixture

    <Test>
    Public Sub ChangesOnEveryTabShowOnBothWindowsAfterOkAndAfterARestart()
        Dim sLogo As String = IO.Path.Combine(IO.Path.GetTempPath(), "logo.png")
        Using oLogo As New Bitmap(8, 8)
            oLogo.Save(sLogo, Imaging.ImageFormat.Png)
        End Using
        Dim sNoPicture As String = IO.Path.Combine(IO.Path.GetTempPath(), "nologo.png")
        IO.File.WriteAllText(sNoPicture, "not a picture")

        WhenDialogShows("frmOptions", Sub(oDialog)
                                          With CType(oDialog, frmOptions)
                                              .ksPeriodPlus1.KeyCode = Keys.F7
                                              .csText.SelectedColor = Color.Blue
                                              .udSelectedThickness.Value = 5
                                              .tsCourt1.Text = "North"
                                              .tsTeamNameCourt1Team1.Text = "Springfield Warriors"
                                              .psTeamLogoHome.Picture = sLogo
                                              .psTeamLogoVisitor.Picture = sNoPicture
                                              .ssBuzzer.Sound = ""
                                              .tsPossession.Text = "BALL"
                                              .tsTitle.Text = "Finals"
                                              .tsPeriodLength.Time = New TimeSpan(0, 12, 0)
                                              .dsDigitType.DigitTypeSetting = LEDTypeEnum.FontDigit
                                              Click(.chkShowScores)
                                              PressButton(oDialog, "OK")
                                          End With
                                      End Sub)
        Click(Controller().btnOptions)

        For Each oForm As Form In New Form() {Scoreboard(), Controller()}
            Assert.That(oForm.Controls("lblTitle").Text, [Is].EqualTo("Finals"))
            Assert.That(oForm.Controls("lblCourt1").Text, [Is].EqualTo("North"))
            With oForm.Controls("lblCourt1Team1")
                Assert.That(TextRenderer.MeasureText(.Text, .Font).Width, [Is].AtMost(.ClientSize.Width))
            End With
            Assert.That(oForm.Controls("lblPossCourt2").Text, [Is].EqualTo("BALL"))
            Assert.That(oForm.Controls("lblCourt2Team2").ForeColor.ToArgb(), [Is].EqualTo(Color.Blue.ToArgb()))
            Assert.That(CType(oForm.Controls("picTeamLogoHome"), PictureBox).Image, [Is].Not.Null)
            Assert.That(CType(oForm.Controls("picTeamLogoVisitor"), PictureBox).Image, [Is].Null)
            Assert.That(CType(oForm.Controls("ledtPeriodTime"), LEDTime).DigitType, [Is].EqualTo(LEDTypeEnum.FontDigit))
            Assert.That(oForm.Controls("ledtPeriodTime").Text, [Is].EqualTo("12:00"))
        Next
        Assert.That(Controller().MyHighlight.Thickness, [Is].EqualTo(5))
        Assert.That(Scoreboard().lednCourt1Team1.Visible, [Is].False)
        ' Hidden again without the licence; the operator still sees the scores on it.
        Assert.That(Controller().Visible, [Is].False)
        Controller().Show()
        Assert.That(Controller().lednCourt1Team1.Visible, [Is].True)

        Restart()
        Assert.That(Scoreboard().lblTitle.Text, [Is].EqualTo("Finals"))
        Assert.That(Scoreboard().ledtPeriodTime.Text, [Is].EqualTo("12:00"))
        Assert.That(SBOptions.Sound("Buzzer"), [Is].Empty)
        Assert.That(Scoreboard().lednCourt1Team1.Visible, [Is].False)
        PressKey(Scoreboard(), Keys.F7)
        Assert.That(Scoreboard().lednPeriod.Text, [Is].EqualTo("2"))
    End Sub

    <Test>
    Public Sub ResetsAfterYesAndCancelKeepsTheOptionsAsTheyWere()
        Dim eBuzzerKey As Keys = SBOptions.Key("Buzzer")
        Dim eResetKey As Keys, oResetColor As Color, sResetText As String = Nothing
        Dim sDefaultSound As String = Nothing, eShowControlScreen As CheckState

        WhenDialogShows("frmOptions", Sub(oDialog)
                                          With CType(oDialog, frmOptions)
                                              .tsTitle.Text = "Not kept"
                                              .ksBuzzer.KeyCode = Keys.F8
                                              .csScores.SelectedColor = Color.Blue
                                              .tsPeriodHalf.Text = "Half"
                                              AnswerMessage("Yes")
                                              PressButton(.TabPage1, "Reset All Keys")
                                              .TabControl1.SelectedTab = .TabPage2
                                              AnswerMessage("Yes")
                                              PressButton(.TabPage2, "Reset All Colors")
                                              .TabControl1.SelectedTab = .TabPage6
                                              AnswerMessage("Yes")
                                              PressButton(.TabPage6, "Reset All Text")
                                              eResetKey = .ksBuzzer.KeyCode
                                              oResetColor = .csScores.SelectedColor
                                              sResetText = .tsPeriodHalf.Text

                                              .TabControl1.SelectedTab = .TabPage4
                                              PressButton(.ssEndOfPeriod, "Clear")
                                              PressButton(.ssEndOfPeriod, "Default")
                                              sDefaultSound = .ssEndOfPeriod.Sound

                                              ' Without the licence the Control Screen stays off.
                                              .TabControl1.SelectedTab = .TabPage5
                                              Click(.chkShowControlScreen)
                                              eShowControlScreen = .chkShowControlScreen.CheckState

                                              .ksBuzzer.KeyCode = Keys.F8
                                              PressButton(oDialog, "Cancel")
                                          End With
                                      End Sub)
        Scoreboard().mnuOptions.PerformClick()

        Assert.That(eResetKey, [Is].EqualTo(eBuzzerKey))
        Assert.That(oResetColor.ToArgb(), [Is].EqualTo(SBOptions.Color("Scores").ToArgb()))
        Assert.That(sResetText, [Is].EqualTo("Period"))
        Assert.That(sDefaultSound, [Is].EqualTo(SBOptions.Sound("EndOfPeriod")))
        Assert.That(eShowControlScreen, [Is].EqualTo(CheckState.Unchecked))
        Assert.That(Scoreboard().lblTitle.Text, [Is].EqualTo("Basketball"))
        Assert.That(SBOptions.Key("Buzzer"), [Is].EqualTo(eBuzzerKey))
    End Sub

    <Test>
    Public Sub PrintKeysPrintsTheKeySettingsLandscapeAfterThePrintDialog()
        ' .ci/run sets up a PDF printer, which prints into ~/PDF.
        Dim oPrinted As New IO.DirectoryInfo(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF"))
        Dim dtStart As Date = Now.AddSeconds(-1)
        Dim sPrinted As String = Nothing

        WhenDialogShows("frmOptions", Sub(oDialog)
                                          WhenDialogShows("DialogForm", Sub(oPrintDialog) PressButton(oPrintDialog, "OK"))
                                          PressButton(CType(oDialog, frmOptions).TabPage1, "Print Keys")
                                          PressButton(oDialog, "Cancel")
                                      End Sub)
        Click(Controller().btnOptions)

        For i As Integer = 1 To 100
            oPrinted.Refresh()
            If oPrinted.Exists Then
                For Each oFile As IO.FileInfo In oPrinted.GetFiles("*.pdf")
                    If oFile.LastWriteTime > dtStart AndAlso oFile.Length > 0 Then sPrinted = oFile.FullName
                Next
            End If
            If Not sPrinted Is Nothing Then Exit For
            Wait(200)
        Next
        Assert.That(sPrinted, [Is].Not.Null, "nothing printed")
        Wait(500)
        ' Landscape A4: the page is wider than high.
        Assert.That(IO.File.ReadAllText(sPrinted, Text.Encoding.GetEncoding(28591)), Does.Match("/MediaBox ?\[0 0 84[12](\.\d+)? 595(\.\d+)?\]"))
        IO.File.Delete(sPrinted)
    End Sub

End Class
