<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ksShowScorePhrase = New GALRARIX.Options.KeySelect
        Me.ksTimeOut = New GALRARIX.Options.KeySelect
        Me.btnPrintForm = New System.Windows.Forms.Button
        Me.ksC2T2Poss = New GALRARIX.Options.KeySelect
        Me.ksC2T1Poss = New GALRARIX.Options.KeySelect
        Me.ksC1T2Poss = New GALRARIX.Options.KeySelect
        Me.ksC1T1Poss = New GALRARIX.Options.KeySelect
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ksC2NoPoss = New GALRARIX.Options.KeySelect
        Me.ksC1NoPoss = New GALRARIX.Options.KeySelect
        Me.ksC2T2ScorePlus1 = New GALRARIX.Options.KeySelect
        Me.ksC2T1ScorePlus1 = New GALRARIX.Options.KeySelect
        Me.ksC1T2ScorePlus1 = New GALRARIX.Options.KeySelect
        Me.ksNewGame = New GALRARIX.Options.KeySelect
        Me.ksPeriodPlus1 = New GALRARIX.Options.KeySelect
        Me.ksC1T1ScorePlus1 = New GALRARIX.Options.KeySelect
        Me.btnResetKeys = New System.Windows.Forms.Button
        Me.ksBuzzer = New GALRARIX.Options.KeySelect
        Me.ksGameClockSwitch = New GALRARIX.Options.KeySelect
        Me.ksResetClock = New GALRARIX.Options.KeySelect
        Me.Label1 = New System.Windows.Forms.Label
        Me.ksStartStopClock = New GALRARIX.Options.KeySelect
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.csScorePhrase = New GALRARIX.Options.ColorSelect
        Me.btnResetColors = New System.Windows.Forms.Button
        Me.csPeriodTime = New GALRARIX.Options.ColorSelect
        Me.csPossLights = New GALRARIX.Options.ColorSelect
        Me.csText = New GALRARIX.Options.ColorSelect
        Me.csScores = New GALRARIX.Options.ColorSelect
        Me.csPeriod = New GALRARIX.Options.ColorSelect
        Me.csNumberBackground = New GALRARIX.Options.ColorSelect
        Me.Label2 = New System.Windows.Forms.Label
        Me.udSelectedThickness = New System.Windows.Forms.NumericUpDown
        Me.csSelectedElement = New GALRARIX.Options.ColorSelect
        Me.csFormBackground = New GALRARIX.Options.ColorSelect
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.tsTeamNameCourt2Team1 = New GALRARIX.Options.TextSelect
        Me.tsTeamNameCourt2Team2 = New GALRARIX.Options.TextSelect
        Me.tsTeamNameCourt1Team2 = New GALRARIX.Options.TextSelect
        Me.tsTeamNameCourt1Team1 = New GALRARIX.Options.TextSelect
        Me.psTeamLogoVisitor = New GALRARIX.Options.PictureSelect
        Me.psTeamLogoHome = New GALRARIX.Options.PictureSelect
        Me.tsCourt2 = New GALRARIX.Options.TextSelect
        Me.tsCourt1 = New GALRARIX.Options.TextSelect
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ssEndOfTimeout = New GALRARIX.Options.SoundSelect
        Me.ssEndOfPeriod = New GALRARIX.Options.SoundSelect
        Me.ssBuzzer = New GALRARIX.Options.SoundSelect
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.btnResetAllText = New System.Windows.Forms.Button
        Me.tsPossession = New GALRARIX.Options.TextSelect
        Me.tsPeriodHalf = New GALRARIX.Options.TextSelect
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.lblScorePhraseDurationSeconds = New System.Windows.Forms.Label
        Me.nudScorePhraseDuration = New System.Windows.Forms.NumericUpDown
        Me.lblScorePhraseDuration = New System.Windows.Forms.Label
        Me.lblScorePhrases = New System.Windows.Forms.Label
        Me.txtScorePhrases = New System.Windows.Forms.TextBox
        Me.chkShowScores = New System.Windows.Forms.CheckBox
        Me.tsTimeOutLength = New GALRARIX.Options.TimeSelect
        Me.chkSaveWindowState = New System.Windows.Forms.CheckBox
        Me.cdsPeriodDirection = New GALRARIX.Options.ClockDirectionSelect
        Me.psScoreboard = New GALRARIX.Options.PictureSelect
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tsPeriodLength = New GALRARIX.Options.TimeSelect
        Me.chkShowControlScreen = New System.Windows.Forms.CheckBox
        Me.dsDigitType = New GALRARIX.Options.DigitTypeSelect
        Me.tsTitle = New GALRARIX.Options.TextSelect
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.nudScorePhraseDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 429)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ksShowScorePhrase)
        Me.TabPage1.Controls.Add(Me.ksTimeOut)
        Me.TabPage1.Controls.Add(Me.btnPrintForm)
        Me.TabPage1.Controls.Add(Me.ksC2T2Poss)
        Me.TabPage1.Controls.Add(Me.ksC2T1Poss)
        Me.TabPage1.Controls.Add(Me.ksC1T2Poss)
        Me.TabPage1.Controls.Add(Me.ksC1T1Poss)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.ksC2NoPoss)
        Me.TabPage1.Controls.Add(Me.ksC1NoPoss)
        Me.TabPage1.Controls.Add(Me.ksC2T2ScorePlus1)
        Me.TabPage1.Controls.Add(Me.ksC2T1ScorePlus1)
        Me.TabPage1.Controls.Add(Me.ksC1T2ScorePlus1)
        Me.TabPage1.Controls.Add(Me.ksNewGame)
        Me.TabPage1.Controls.Add(Me.ksPeriodPlus1)
        Me.TabPage1.Controls.Add(Me.ksC1T1ScorePlus1)
        Me.TabPage1.Controls.Add(Me.btnResetKeys)
        Me.TabPage1.Controls.Add(Me.ksBuzzer)
        Me.TabPage1.Controls.Add(Me.ksGameClockSwitch)
        Me.TabPage1.Controls.Add(Me.ksResetClock)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ksStartStopClock)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(606, 403)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Key Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ksShowScorePhrase
        '
        Me.ksShowScorePhrase.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksShowScorePhrase.BackColor = System.Drawing.Color.Transparent
        Me.ksShowScorePhrase.BackColorActive = System.Drawing.Color.Yellow
        Me.ksShowScorePhrase.BoxWidth = CType(100, Long)
        Me.ksShowScorePhrase.KeyCode = System.Windows.Forms.Keys.None
        Me.ksShowScorePhrase.KeyLabel = "Show score phrase:"
        Me.ksShowScorePhrase.KeyName = "Show Score Phrase"
        Me.ksShowScorePhrase.LabelWidth = CType(150, Long)
        Me.ksShowScorePhrase.Location = New System.Drawing.Point(323, 127)
        Me.ksShowScorePhrase.Name = "ksShowScorePhrase"
        Me.ksShowScorePhrase.Size = New System.Drawing.Size(250, 20)
        Me.ksShowScorePhrase.TabIndex = 8
        '
        'ksTimeOut
        '
        Me.ksTimeOut.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.ksTimeOut.BackColorActive = System.Drawing.Color.Yellow
        Me.ksTimeOut.BoxWidth = CType(100, Long)
        Me.ksTimeOut.KeyCode = System.Windows.Forms.Keys.None
        Me.ksTimeOut.KeyLabel = "Timeout:"
        Me.ksTimeOut.KeyName = "Timeout"
        Me.ksTimeOut.LabelWidth = CType(150, Long)
        Me.ksTimeOut.Location = New System.Drawing.Point(323, 75)
        Me.ksTimeOut.Name = "ksTimeOut"
        Me.ksTimeOut.Size = New System.Drawing.Size(250, 20)
        Me.ksTimeOut.TabIndex = 4
        '
        'btnPrintForm
        '
        Me.btnPrintForm.Location = New System.Drawing.Point(21, 363)
        Me.btnPrintForm.Name = "btnPrintForm"
        Me.btnPrintForm.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintForm.TabIndex = 21
        Me.btnPrintForm.Text = "Print Keys"
        Me.btnPrintForm.UseVisualStyleBackColor = True
        '
        'ksC2T2Poss
        '
        Me.ksC2T2Poss.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC2T2Poss.BackColor = System.Drawing.Color.Transparent
        Me.ksC2T2Poss.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC2T2Poss.BoxWidth = CType(100, Long)
        Me.ksC2T2Poss.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC2T2Poss.KeyLabel = "Visitor possession:"
        Me.ksC2T2Poss.KeyName = "Visitor Possession"
        Me.ksC2T2Poss.LabelWidth = CType(150, Long)
        Me.ksC2T2Poss.Location = New System.Drawing.Point(323, 249)
        Me.ksC2T2Poss.Name = "ksC2T2Poss"
        Me.ksC2T2Poss.Size = New System.Drawing.Size(250, 20)
        Me.ksC2T2Poss.TabIndex = 16
        '
        'ksC2T1Poss
        '
        Me.ksC2T1Poss.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC2T1Poss.BackColor = System.Drawing.Color.Transparent
        Me.ksC2T1Poss.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC2T1Poss.BoxWidth = CType(100, Long)
        Me.ksC2T1Poss.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC2T1Poss.KeyLabel = "Home possession:"
        Me.ksC2T1Poss.KeyName = "Home Possession"
        Me.ksC2T1Poss.LabelWidth = CType(150, Long)
        Me.ksC2T1Poss.Location = New System.Drawing.Point(323, 197)
        Me.ksC2T1Poss.Name = "ksC2T1Poss"
        Me.ksC2T1Poss.Size = New System.Drawing.Size(250, 20)
        Me.ksC2T1Poss.TabIndex = 12
        '
        'ksC1T2Poss
        '
        Me.ksC1T2Poss.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC1T2Poss.BackColor = System.Drawing.Color.Transparent
        Me.ksC1T2Poss.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC1T2Poss.BoxWidth = CType(100, Long)
        Me.ksC1T2Poss.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC1T2Poss.KeyLabel = "Visitor possession:"
        Me.ksC1T2Poss.KeyName = "Visitor Possession"
        Me.ksC1T2Poss.LabelWidth = CType(150, Long)
        Me.ksC1T2Poss.Location = New System.Drawing.Point(21, 249)
        Me.ksC1T2Poss.Name = "ksC1T2Poss"
        Me.ksC1T2Poss.Size = New System.Drawing.Size(250, 20)
        Me.ksC1T2Poss.TabIndex = 15
        '
        'ksC1T1Poss
        '
        Me.ksC1T1Poss.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC1T1Poss.BackColor = System.Drawing.Color.Transparent
        Me.ksC1T1Poss.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC1T1Poss.BoxWidth = CType(100, Long)
        Me.ksC1T1Poss.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC1T1Poss.KeyLabel = "Home possession:"
        Me.ksC1T1Poss.KeyName = "Home Possession"
        Me.ksC1T1Poss.LabelWidth = CType(150, Long)
        Me.ksC1T1Poss.Location = New System.Drawing.Point(21, 197)
        Me.ksC1T1Poss.Name = "ksC1T1Poss"
        Me.ksC1T1Poss.Size = New System.Drawing.Size(250, 20)
        Me.ksC1T1Poss.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(312, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "COURT 2 CONTROLS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "COURT 1 CONTROLS"
        '
        'ksC2NoPoss
        '
        Me.ksC2NoPoss.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC2NoPoss.BackColor = System.Drawing.Color.Transparent
        Me.ksC2NoPoss.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC2NoPoss.BoxWidth = CType(100, Long)
        Me.ksC2NoPoss.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC2NoPoss.KeyLabel = "No possession:"
        Me.ksC2NoPoss.KeyName = "No Possession"
        Me.ksC2NoPoss.LabelWidth = CType(150, Long)
        Me.ksC2NoPoss.Location = New System.Drawing.Point(323, 223)
        Me.ksC2NoPoss.Name = "ksC2NoPoss"
        Me.ksC2NoPoss.Size = New System.Drawing.Size(250, 20)
        Me.ksC2NoPoss.TabIndex = 14
        '
        'ksC1NoPoss
        '
        Me.ksC1NoPoss.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC1NoPoss.BackColor = System.Drawing.Color.Transparent
        Me.ksC1NoPoss.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC1NoPoss.BoxWidth = CType(100, Long)
        Me.ksC1NoPoss.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC1NoPoss.KeyLabel = "No possession:"
        Me.ksC1NoPoss.KeyName = "No Possession"
        Me.ksC1NoPoss.LabelWidth = CType(150, Long)
        Me.ksC1NoPoss.Location = New System.Drawing.Point(21, 223)
        Me.ksC1NoPoss.Name = "ksC1NoPoss"
        Me.ksC1NoPoss.Size = New System.Drawing.Size(250, 20)
        Me.ksC1NoPoss.TabIndex = 13
        '
        'ksC2T2ScorePlus1
        '
        Me.ksC2T2ScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC2T2ScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksC2T2ScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC2T2ScorePlus1.BoxWidth = CType(100, Long)
        Me.ksC2T2ScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC2T2ScorePlus1.KeyLabel = "Visitor score +1:"
        Me.ksC2T2ScorePlus1.KeyName = "Visitor Score +1"
        Me.ksC2T2ScorePlus1.LabelWidth = CType(150, Long)
        Me.ksC2T2ScorePlus1.Location = New System.Drawing.Point(323, 301)
        Me.ksC2T2ScorePlus1.Name = "ksC2T2ScorePlus1"
        Me.ksC2T2ScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksC2T2ScorePlus1.TabIndex = 20
        '
        'ksC2T1ScorePlus1
        '
        Me.ksC2T1ScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC2T1ScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksC2T1ScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC2T1ScorePlus1.BoxWidth = CType(100, Long)
        Me.ksC2T1ScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC2T1ScorePlus1.KeyLabel = "Home score +1:"
        Me.ksC2T1ScorePlus1.KeyName = "Visitor Score +1"
        Me.ksC2T1ScorePlus1.LabelWidth = CType(150, Long)
        Me.ksC2T1ScorePlus1.Location = New System.Drawing.Point(323, 275)
        Me.ksC2T1ScorePlus1.Name = "ksC2T1ScorePlus1"
        Me.ksC2T1ScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksC2T1ScorePlus1.TabIndex = 18
        '
        'ksC1T2ScorePlus1
        '
        Me.ksC1T2ScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC1T2ScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksC1T2ScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC1T2ScorePlus1.BoxWidth = CType(100, Long)
        Me.ksC1T2ScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC1T2ScorePlus1.KeyLabel = "Visitor score +1:"
        Me.ksC1T2ScorePlus1.KeyName = "Visitor Score +1"
        Me.ksC1T2ScorePlus1.LabelWidth = CType(150, Long)
        Me.ksC1T2ScorePlus1.Location = New System.Drawing.Point(21, 301)
        Me.ksC1T2ScorePlus1.Name = "ksC1T2ScorePlus1"
        Me.ksC1T2ScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksC1T2ScorePlus1.TabIndex = 19
        '
        'ksNewGame
        '
        Me.ksNewGame.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksNewGame.BackColor = System.Drawing.Color.Transparent
        Me.ksNewGame.BackColorActive = System.Drawing.Color.Yellow
        Me.ksNewGame.BoxWidth = CType(100, Long)
        Me.ksNewGame.KeyCode = System.Windows.Forms.Keys.None
        Me.ksNewGame.KeyLabel = "New game:"
        Me.ksNewGame.KeyName = "New Game"
        Me.ksNewGame.LabelWidth = CType(150, Long)
        Me.ksNewGame.Location = New System.Drawing.Point(323, 101)
        Me.ksNewGame.Name = "ksNewGame"
        Me.ksNewGame.Size = New System.Drawing.Size(250, 20)
        Me.ksNewGame.TabIndex = 6
        '
        'ksPeriodPlus1
        '
        Me.ksPeriodPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksPeriodPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksPeriodPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksPeriodPlus1.BoxWidth = CType(100, Long)
        Me.ksPeriodPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksPeriodPlus1.KeyLabel = "Period +1:"
        Me.ksPeriodPlus1.KeyName = "Period +1"
        Me.ksPeriodPlus1.LabelWidth = CType(150, Long)
        Me.ksPeriodPlus1.Location = New System.Drawing.Point(21, 101)
        Me.ksPeriodPlus1.Name = "ksPeriodPlus1"
        Me.ksPeriodPlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksPeriodPlus1.TabIndex = 5
        '
        'ksC1T1ScorePlus1
        '
        Me.ksC1T1ScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksC1T1ScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksC1T1ScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksC1T1ScorePlus1.BoxWidth = CType(100, Long)
        Me.ksC1T1ScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksC1T1ScorePlus1.KeyLabel = "Home score +1:"
        Me.ksC1T1ScorePlus1.KeyName = "Home Score+1"
        Me.ksC1T1ScorePlus1.LabelWidth = CType(150, Long)
        Me.ksC1T1ScorePlus1.Location = New System.Drawing.Point(21, 275)
        Me.ksC1T1ScorePlus1.Name = "ksC1T1ScorePlus1"
        Me.ksC1T1ScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksC1T1ScorePlus1.TabIndex = 17
        '
        'btnResetKeys
        '
        Me.btnResetKeys.Location = New System.Drawing.Point(478, 363)
        Me.btnResetKeys.Name = "btnResetKeys"
        Me.btnResetKeys.Size = New System.Drawing.Size(95, 23)
        Me.btnResetKeys.TabIndex = 22
        Me.btnResetKeys.Text = "Reset All Keys"
        Me.btnResetKeys.UseVisualStyleBackColor = True
        '
        'ksBuzzer
        '
        Me.ksBuzzer.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ksBuzzer.BackColorActive = System.Drawing.Color.Yellow
        Me.ksBuzzer.BoxWidth = CType(100, Long)
        Me.ksBuzzer.KeyCode = System.Windows.Forms.Keys.None
        Me.ksBuzzer.KeyLabel = "Buzzer sound:"
        Me.ksBuzzer.KeyName = "Buzzer Sound"
        Me.ksBuzzer.LabelWidth = CType(150, Long)
        Me.ksBuzzer.Location = New System.Drawing.Point(21, 127)
        Me.ksBuzzer.Name = "ksBuzzer"
        Me.ksBuzzer.Size = New System.Drawing.Size(250, 20)
        Me.ksBuzzer.TabIndex = 7
        '
        'ksGameClockSwitch
        '
        Me.ksGameClockSwitch.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksGameClockSwitch.BackColor = System.Drawing.Color.Transparent
        Me.ksGameClockSwitch.BackColorActive = System.Drawing.Color.Yellow
        Me.ksGameClockSwitch.BoxWidth = CType(100, Long)
        Me.ksGameClockSwitch.KeyCode = System.Windows.Forms.Keys.None
        Me.ksGameClockSwitch.KeyLabel = "Game / clock switch:"
        Me.ksGameClockSwitch.KeyName = "Gane / Clock Switch"
        Me.ksGameClockSwitch.LabelWidth = CType(150, Long)
        Me.ksGameClockSwitch.Location = New System.Drawing.Point(323, 49)
        Me.ksGameClockSwitch.Name = "ksGameClockSwitch"
        Me.ksGameClockSwitch.Size = New System.Drawing.Size(250, 20)
        Me.ksGameClockSwitch.TabIndex = 2
        '
        'ksResetClock
        '
        Me.ksResetClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetClock.BackColor = System.Drawing.Color.Transparent
        Me.ksResetClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetClock.BoxWidth = CType(100, Long)
        Me.ksResetClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetClock.KeyLabel = "Reset period clock:"
        Me.ksResetClock.KeyName = "Reset Period Clock"
        Me.ksResetClock.LabelWidth = CType(150, Long)
        Me.ksResetClock.Location = New System.Drawing.Point(21, 75)
        Me.ksResetClock.Name = "ksResetClock"
        Me.ksResetClock.Size = New System.Drawing.Size(250, 20)
        Me.ksResetClock.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(210, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Click on current key to change."
        '
        'ksStartStopClock
        '
        Me.ksStartStopClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopClock.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopClock.BoxWidth = CType(100, Long)
        Me.ksStartStopClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopClock.KeyLabel = "Start/stop period clock:"
        Me.ksStartStopClock.KeyName = "Start/Stop Period Clock"
        Me.ksStartStopClock.LabelWidth = CType(150, Long)
        Me.ksStartStopClock.Location = New System.Drawing.Point(21, 49)
        Me.ksStartStopClock.Name = "ksStartStopClock"
        Me.ksStartStopClock.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopClock.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.csScorePhrase)
        Me.TabPage2.Controls.Add(Me.btnResetColors)
        Me.TabPage2.Controls.Add(Me.csPeriodTime)
        Me.TabPage2.Controls.Add(Me.csPossLights)
        Me.TabPage2.Controls.Add(Me.csText)
        Me.TabPage2.Controls.Add(Me.csScores)
        Me.TabPage2.Controls.Add(Me.csPeriod)
        Me.TabPage2.Controls.Add(Me.csNumberBackground)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.udSelectedThickness)
        Me.TabPage2.Controls.Add(Me.csSelectedElement)
        Me.TabPage2.Controls.Add(Me.csFormBackground)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(606, 403)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Color Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'csScorePhrase
        '
        Me.csScorePhrase.BackColor = System.Drawing.Color.Transparent
        Me.csScorePhrase.ChangeButtonText = "Change"
        Me.csScorePhrase.ColorLabel = "Score phrase:"
        Me.csScorePhrase.Location = New System.Drawing.Point(452, 135)
        Me.csScorePhrase.Name = "csScorePhrase"
        Me.csScorePhrase.SelectedColor = System.Drawing.Color.Empty
        Me.csScorePhrase.Size = New System.Drawing.Size(86, 39)
        Me.csScorePhrase.TabIndex = 7
        '
        'btnResetColors
        '
        Me.btnResetColors.Location = New System.Drawing.Point(478, 363)
        Me.btnResetColors.Name = "btnResetColors"
        Me.btnResetColors.Size = New System.Drawing.Size(95, 23)
        Me.btnResetColors.TabIndex = 11
        Me.btnResetColors.Text = "Reset All Colors"
        Me.btnResetColors.UseVisualStyleBackColor = True
        '
        'csPeriodTime
        '
        Me.csPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.csPeriodTime.ChangeButtonText = "Change"
        Me.csPeriodTime.ColorLabel = "Period time:"
        Me.csPeriodTime.Location = New System.Drawing.Point(190, 135)
        Me.csPeriodTime.Name = "csPeriodTime"
        Me.csPeriodTime.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriodTime.Size = New System.Drawing.Size(86, 39)
        Me.csPeriodTime.TabIndex = 5
        '
        'csPossLights
        '
        Me.csPossLights.BackColor = System.Drawing.Color.Transparent
        Me.csPossLights.ChangeButtonText = "Change"
        Me.csPossLights.ColorLabel = "Possession lights:"
        Me.csPossLights.Location = New System.Drawing.Point(53, 135)
        Me.csPossLights.Name = "csPossLights"
        Me.csPossLights.SelectedColor = System.Drawing.Color.Empty
        Me.csPossLights.Size = New System.Drawing.Size(108, 39)
        Me.csPossLights.TabIndex = 4
        '
        'csText
        '
        Me.csText.BackColor = System.Drawing.Color.Transparent
        Me.csText.ChangeButtonText = "Change"
        Me.csText.ColorLabel = "Text:"
        Me.csText.Location = New System.Drawing.Point(336, 135)
        Me.csText.Name = "csText"
        Me.csText.SelectedColor = System.Drawing.Color.Empty
        Me.csText.Size = New System.Drawing.Size(86, 39)
        Me.csText.TabIndex = 6
        '
        'csScores
        '
        Me.csScores.BackColor = System.Drawing.Color.Transparent
        Me.csScores.ChangeButtonText = "Change"
        Me.csScores.ColorLabel = "Scores:"
        Me.csScores.Location = New System.Drawing.Point(452, 64)
        Me.csScores.Name = "csScores"
        Me.csScores.SelectedColor = System.Drawing.Color.Empty
        Me.csScores.Size = New System.Drawing.Size(86, 39)
        Me.csScores.TabIndex = 3
        '
        'csPeriod
        '
        Me.csPeriod.BackColor = System.Drawing.Color.Transparent
        Me.csPeriod.ChangeButtonText = "Change"
        Me.csPeriod.ColorLabel = "Period:"
        Me.csPeriod.Location = New System.Drawing.Point(336, 64)
        Me.csPeriod.Name = "csPeriod"
        Me.csPeriod.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriod.Size = New System.Drawing.Size(86, 39)
        Me.csPeriod.TabIndex = 2
        '
        'csNumberBackground
        '
        Me.csNumberBackground.BackColor = System.Drawing.Color.Transparent
        Me.csNumberBackground.ChangeButtonText = "Change"
        Me.csNumberBackground.ColorLabel = "Number background:"
        Me.csNumberBackground.Location = New System.Drawing.Point(190, 64)
        Me.csNumberBackground.Name = "csNumberBackground"
        Me.csNumberBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csNumberBackground.Size = New System.Drawing.Size(125, 39)
        Me.csNumberBackground.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 259)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Thickness:"
        '
        'udSelectedThickness
        '
        Me.udSelectedThickness.Location = New System.Drawing.Point(114, 259)
        Me.udSelectedThickness.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSelectedThickness.Name = "udSelectedThickness"
        Me.udSelectedThickness.Size = New System.Drawing.Size(44, 20)
        Me.udSelectedThickness.TabIndex = 10
        '
        'csSelectedElement
        '
        Me.csSelectedElement.BackColor = System.Drawing.Color.Transparent
        Me.csSelectedElement.ChangeButtonText = "Change"
        Me.csSelectedElement.ColorLabel = "Selected element:"
        Me.csSelectedElement.Location = New System.Drawing.Point(52, 206)
        Me.csSelectedElement.Name = "csSelectedElement"
        Me.csSelectedElement.SelectedColor = System.Drawing.Color.Empty
        Me.csSelectedElement.Size = New System.Drawing.Size(109, 39)
        Me.csSelectedElement.TabIndex = 8
        '
        'csFormBackground
        '
        Me.csFormBackground.BackColor = System.Drawing.Color.Transparent
        Me.csFormBackground.ChangeButtonText = "Change"
        Me.csFormBackground.ColorLabel = "Background:"
        Me.csFormBackground.Location = New System.Drawing.Point(52, 64)
        Me.csFormBackground.Name = "csFormBackground"
        Me.csFormBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csFormBackground.Size = New System.Drawing.Size(86, 39)
        Me.csFormBackground.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tsTeamNameCourt2Team1)
        Me.TabPage3.Controls.Add(Me.tsTeamNameCourt2Team2)
        Me.TabPage3.Controls.Add(Me.tsTeamNameCourt1Team2)
        Me.TabPage3.Controls.Add(Me.tsTeamNameCourt1Team1)
        Me.TabPage3.Controls.Add(Me.psTeamLogoVisitor)
        Me.TabPage3.Controls.Add(Me.psTeamLogoHome)
        Me.TabPage3.Controls.Add(Me.tsCourt2)
        Me.TabPage3.Controls.Add(Me.tsCourt1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(606, 403)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Team Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'tsTeamNameCourt2Team1
        '
        Me.tsTeamNameCourt2Team1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameCourt2Team1.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameCourt2Team1.BoxWidth = CType(100, Long)
        Me.tsTeamNameCourt2Team1.LabelWidth = CType(110, Long)
        Me.tsTeamNameCourt2Team1.Location = New System.Drawing.Point(317, 72)
        Me.tsTeamNameCourt2Team1.MaxLength = 40
        Me.tsTeamNameCourt2Team1.Name = "tsTeamNameCourt2Team1"
        Me.tsTeamNameCourt2Team1.SelectionLength = 0
        Me.tsTeamNameCourt2Team1.SelectionStart = 0
        Me.tsTeamNameCourt2Team1.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameCourt2Team1.TabIndex = 3
        Me.tsTeamNameCourt2Team1.Text = Nothing
        Me.tsTeamNameCourt2Team1.TextLabel = "Home team name:"
        '
        'tsTeamNameCourt2Team2
        '
        Me.tsTeamNameCourt2Team2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameCourt2Team2.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameCourt2Team2.BoxWidth = CType(100, Long)
        Me.tsTeamNameCourt2Team2.LabelWidth = CType(110, Long)
        Me.tsTeamNameCourt2Team2.Location = New System.Drawing.Point(317, 108)
        Me.tsTeamNameCourt2Team2.MaxLength = 40
        Me.tsTeamNameCourt2Team2.Name = "tsTeamNameCourt2Team2"
        Me.tsTeamNameCourt2Team2.SelectionLength = 0
        Me.tsTeamNameCourt2Team2.SelectionStart = 0
        Me.tsTeamNameCourt2Team2.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameCourt2Team2.TabIndex = 5
        Me.tsTeamNameCourt2Team2.Text = Nothing
        Me.tsTeamNameCourt2Team2.TextLabel = "Visitor team name:"
        '
        'tsTeamNameCourt1Team2
        '
        Me.tsTeamNameCourt1Team2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameCourt1Team2.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameCourt1Team2.BoxWidth = CType(100, Long)
        Me.tsTeamNameCourt1Team2.LabelWidth = CType(110, Long)
        Me.tsTeamNameCourt1Team2.Location = New System.Drawing.Point(44, 108)
        Me.tsTeamNameCourt1Team2.MaxLength = 40
        Me.tsTeamNameCourt1Team2.Name = "tsTeamNameCourt1Team2"
        Me.tsTeamNameCourt1Team2.SelectionLength = 0
        Me.tsTeamNameCourt1Team2.SelectionStart = 0
        Me.tsTeamNameCourt1Team2.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameCourt1Team2.TabIndex = 4
        Me.tsTeamNameCourt1Team2.Text = Nothing
        Me.tsTeamNameCourt1Team2.TextLabel = "Visitor team name:"
        '
        'tsTeamNameCourt1Team1
        '
        Me.tsTeamNameCourt1Team1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameCourt1Team1.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameCourt1Team1.BoxWidth = CType(100, Long)
        Me.tsTeamNameCourt1Team1.LabelWidth = CType(110, Long)
        Me.tsTeamNameCourt1Team1.Location = New System.Drawing.Point(44, 72)
        Me.tsTeamNameCourt1Team1.MaxLength = 40
        Me.tsTeamNameCourt1Team1.Name = "tsTeamNameCourt1Team1"
        Me.tsTeamNameCourt1Team1.SelectionLength = 0
        Me.tsTeamNameCourt1Team1.SelectionStart = 0
        Me.tsTeamNameCourt1Team1.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameCourt1Team1.TabIndex = 2
        Me.tsTeamNameCourt1Team1.Text = Nothing
        Me.tsTeamNameCourt1Team1.TextLabel = "Home team name:"
        '
        'psTeamLogoVisitor
        '
        Me.psTeamLogoVisitor.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoVisitor.ChangeButtonText = "Change"
        Me.psTeamLogoVisitor.ClearButtonText = "Clear"
        Me.psTeamLogoVisitor.Location = New System.Drawing.Point(317, 156)
        Me.psTeamLogoVisitor.Name = "psTeamLogoVisitor"
        Me.psTeamLogoVisitor.Picture = Nothing
        Me.psTeamLogoVisitor.PictureLabel = "Picture:"
        Me.psTeamLogoVisitor.PictureSize = New System.Drawing.Size(125, 125)
        Me.psTeamLogoVisitor.Size = New System.Drawing.Size(188, 141)
        Me.psTeamLogoVisitor.TabIndex = 7
        '
        'psTeamLogoHome
        '
        Me.psTeamLogoHome.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoHome.ChangeButtonText = "Change"
        Me.psTeamLogoHome.ClearButtonText = "Clear"
        Me.psTeamLogoHome.Location = New System.Drawing.Point(44, 156)
        Me.psTeamLogoHome.Name = "psTeamLogoHome"
        Me.psTeamLogoHome.Picture = Nothing
        Me.psTeamLogoHome.PictureLabel = "Picture:"
        Me.psTeamLogoHome.PictureSize = New System.Drawing.Size(125, 125)
        Me.psTeamLogoHome.Size = New System.Drawing.Size(188, 141)
        Me.psTeamLogoHome.TabIndex = 6
        '
        'tsCourt2
        '
        Me.tsCourt2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsCourt2.BackColor = System.Drawing.Color.Transparent
        Me.tsCourt2.BoxWidth = CType(100, Long)
        Me.tsCourt2.LabelWidth = CType(110, Long)
        Me.tsCourt2.Location = New System.Drawing.Point(317, 37)
        Me.tsCourt2.MaxLength = 40
        Me.tsCourt2.Name = "tsCourt2"
        Me.tsCourt2.SelectionLength = 0
        Me.tsCourt2.SelectionStart = 0
        Me.tsCourt2.Size = New System.Drawing.Size(210, 20)
        Me.tsCourt2.TabIndex = 1
        Me.tsCourt2.Text = Nothing
        Me.tsCourt2.TextLabel = "Court 2 name:"
        '
        'tsCourt1
        '
        Me.tsCourt1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsCourt1.BackColor = System.Drawing.Color.Transparent
        Me.tsCourt1.BoxWidth = CType(100, Long)
        Me.tsCourt1.LabelWidth = CType(110, Long)
        Me.tsCourt1.Location = New System.Drawing.Point(44, 37)
        Me.tsCourt1.MaxLength = 40
        Me.tsCourt1.Name = "tsCourt1"
        Me.tsCourt1.SelectionLength = 0
        Me.tsCourt1.SelectionStart = 0
        Me.tsCourt1.Size = New System.Drawing.Size(210, 20)
        Me.tsCourt1.TabIndex = 0
        Me.tsCourt1.Text = Nothing
        Me.tsCourt1.TextLabel = "Court 1 name:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ssEndOfTimeout)
        Me.TabPage4.Controls.Add(Me.ssEndOfPeriod)
        Me.TabPage4.Controls.Add(Me.ssBuzzer)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(606, 403)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Sound Settings"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ssEndOfTimeout
        '
        Me.ssEndOfTimeout.BackColor = System.Drawing.Color.Transparent
        Me.ssEndOfTimeout.ChangeButtonText = "Change"
        Me.ssEndOfTimeout.ClearButtonText = "Clear"
        Me.ssEndOfTimeout.DefaultButtonText = "Default"
        Me.ssEndOfTimeout.FileNameWidth = CType(100, Long)
        Me.ssEndOfTimeout.Location = New System.Drawing.Point(129, 264)
        Me.ssEndOfTimeout.Name = "ssEndOfTimeout"
        Me.ssEndOfTimeout.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfTimeout.Sound = Nothing
        Me.ssEndOfTimeout.SoundLabel = "End of Timeout:"
        Me.ssEndOfTimeout.TabIndex = 2
        '
        'ssEndOfPeriod
        '
        Me.ssEndOfPeriod.BackColor = System.Drawing.Color.Transparent
        Me.ssEndOfPeriod.ChangeButtonText = "Change"
        Me.ssEndOfPeriod.ClearButtonText = "Clear"
        Me.ssEndOfPeriod.DefaultButtonText = "Default"
        Me.ssEndOfPeriod.FileNameWidth = CType(100, Long)
        Me.ssEndOfPeriod.Location = New System.Drawing.Point(129, 166)
        Me.ssEndOfPeriod.Name = "ssEndOfPeriod"
        Me.ssEndOfPeriod.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfPeriod.Sound = Nothing
        Me.ssEndOfPeriod.SoundLabel = "End of Period/Half:"
        Me.ssEndOfPeriod.TabIndex = 1
        '
        'ssBuzzer
        '
        Me.ssBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ssBuzzer.ChangeButtonText = "Change"
        Me.ssBuzzer.ClearButtonText = "Clear"
        Me.ssBuzzer.DefaultButtonText = "Default"
        Me.ssBuzzer.FileNameWidth = CType(100, Long)
        Me.ssBuzzer.Location = New System.Drawing.Point(129, 68)
        Me.ssBuzzer.Name = "ssBuzzer"
        Me.ssBuzzer.Size = New System.Drawing.Size(343, 39)
        Me.ssBuzzer.Sound = Nothing
        Me.ssBuzzer.SoundLabel = "Buzzer:"
        Me.ssBuzzer.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.btnResetAllText)
        Me.TabPage6.Controls.Add(Me.tsPossession)
        Me.TabPage6.Controls.Add(Me.tsPeriodHalf)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(606, 403)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Text Settings"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btnResetAllText
        '
        Me.btnResetAllText.Location = New System.Drawing.Point(477, 358)
        Me.btnResetAllText.Name = "btnResetAllText"
        Me.btnResetAllText.Size = New System.Drawing.Size(95, 23)
        Me.btnResetAllText.TabIndex = 2
        Me.btnResetAllText.Text = "Reset All Text"
        Me.btnResetAllText.UseVisualStyleBackColor = True
        '
        'tsPossession
        '
        Me.tsPossession.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPossession.BackColor = System.Drawing.Color.Transparent
        Me.tsPossession.BoxWidth = CType(150, Long)
        Me.tsPossession.LabelWidth = CType(110, Long)
        Me.tsPossession.Location = New System.Drawing.Point(173, 133)
        Me.tsPossession.MaxLength = 15
        Me.tsPossession.Name = "tsPossession"
        Me.tsPossession.SelectionLength = 0
        Me.tsPossession.SelectionStart = 0
        Me.tsPossession.Size = New System.Drawing.Size(260, 20)
        Me.tsPossession.TabIndex = 1
        Me.tsPossession.Text = Nothing
        Me.tsPossession.TextLabel = "Possession:"
        '
        'tsPeriodHalf
        '
        Me.tsPeriodHalf.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodHalf.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodHalf.BoxWidth = CType(150, Long)
        Me.tsPeriodHalf.LabelWidth = CType(110, Long)
        Me.tsPeriodHalf.Location = New System.Drawing.Point(173, 76)
        Me.tsPeriodHalf.MaxLength = 30
        Me.tsPeriodHalf.Name = "tsPeriodHalf"
        Me.tsPeriodHalf.SelectionLength = 0
        Me.tsPeriodHalf.SelectionStart = 0
        Me.tsPeriodHalf.Size = New System.Drawing.Size(260, 20)
        Me.tsPeriodHalf.TabIndex = 0
        Me.tsPeriodHalf.Text = Nothing
        Me.tsPeriodHalf.TextLabel = "Period / Half:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lblScorePhraseDurationSeconds)
        Me.TabPage5.Controls.Add(Me.nudScorePhraseDuration)
        Me.TabPage5.Controls.Add(Me.lblScorePhraseDuration)
        Me.TabPage5.Controls.Add(Me.lblScorePhrases)
        Me.TabPage5.Controls.Add(Me.txtScorePhrases)
        Me.TabPage5.Controls.Add(Me.chkShowScores)
        Me.TabPage5.Controls.Add(Me.tsTimeOutLength)
        Me.TabPage5.Controls.Add(Me.chkSaveWindowState)
        Me.TabPage5.Controls.Add(Me.cdsPeriodDirection)
        Me.TabPage5.Controls.Add(Me.psScoreboard)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.tsPeriodLength)
        Me.TabPage5.Controls.Add(Me.chkShowControlScreen)
        Me.TabPage5.Controls.Add(Me.dsDigitType)
        Me.TabPage5.Controls.Add(Me.tsTitle)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(606, 403)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblScorePhraseDurationSeconds
        '
        Me.lblScorePhraseDurationSeconds.AutoSize = True
        Me.lblScorePhraseDurationSeconds.Location = New System.Drawing.Point(528, 361)
        Me.lblScorePhraseDurationSeconds.Name = "lblScorePhraseDurationSeconds"
        Me.lblScorePhraseDurationSeconds.Size = New System.Drawing.Size(47, 13)
        Me.lblScorePhraseDurationSeconds.TabIndex = 15
        Me.lblScorePhraseDurationSeconds.Text = "seconds"
        '
        'nudScorePhraseDuration
        '
        Me.nudScorePhraseDuration.DecimalPlaces = 1
        Me.nudScorePhraseDuration.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudScorePhraseDuration.Location = New System.Drawing.Point(478, 359)
        Me.nudScorePhraseDuration.Maximum = New Decimal(New Integer() {99, 0, 0, 65536})
        Me.nudScorePhraseDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudScorePhraseDuration.Name = "nudScorePhraseDuration"
        Me.nudScorePhraseDuration.Size = New System.Drawing.Size(44, 20)
        Me.nudScorePhraseDuration.TabIndex = 14
        Me.nudScorePhraseDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudScorePhraseDuration.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblScorePhraseDuration
        '
        Me.lblScorePhraseDuration.AutoSize = True
        Me.lblScorePhraseDuration.Location = New System.Drawing.Point(358, 361)
        Me.lblScorePhraseDuration.Name = "lblScorePhraseDuration"
        Me.lblScorePhraseDuration.Size = New System.Drawing.Size(114, 13)
        Me.lblScorePhraseDuration.TabIndex = 13
        Me.lblScorePhraseDuration.Text = "Score phrase duration:"
        '
        'lblScorePhrases
        '
        Me.lblScorePhrases.AutoSize = True
        Me.lblScorePhrases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScorePhrases.Location = New System.Drawing.Point(358, 260)
        Me.lblScorePhrases.Name = "lblScorePhrases"
        Me.lblScorePhrases.Size = New System.Drawing.Size(171, 13)
        Me.lblScorePhrases.TabIndex = 11
        Me.lblScorePhrases.Text = "Score phrases (one per line):"
        '
        'txtScorePhrases
        '
        Me.txtScorePhrases.Location = New System.Drawing.Point(361, 276)
        Me.txtScorePhrases.Multiline = True
        Me.txtScorePhrases.Name = "txtScorePhrases"
        Me.txtScorePhrases.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtScorePhrases.Size = New System.Drawing.Size(188, 70)
        Me.txtScorePhrases.TabIndex = 12
        '
        'chkShowScores
        '
        Me.chkShowScores.AutoSize = True
        Me.chkShowScores.Location = New System.Drawing.Point(31, 303)
        Me.chkShowScores.Name = "chkShowScores"
        Me.chkShowScores.Size = New System.Drawing.Size(87, 17)
        Me.chkShowScores.TabIndex = 8
        Me.chkShowScores.Text = "Show scores"
        Me.chkShowScores.UseVisualStyleBackColor = True
        '
        'tsTimeOutLength
        '
        Me.tsTimeOutLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTimeOutLength.BackColor = System.Drawing.Color.Transparent
        Me.tsTimeOutLength.BoxWidthHours = CType(40, Long)
        Me.tsTimeOutLength.BoxWidthMinutes = CType(40, Long)
        Me.tsTimeOutLength.BoxWidthSeconds = CType(40, Long)
        Me.tsTimeOutLength.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsTimeOutLength.LabelWidth = CType(110, Long)
        Me.tsTimeOutLength.Location = New System.Drawing.Point(31, 129)
        Me.tsTimeOutLength.MaxHours = CType(0, Long)
        Me.tsTimeOutLength.MaxMinutes = CType(99, Long)
        Me.tsTimeOutLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsTimeOutLength.Name = "tsTimeOutLength"
        Me.tsTimeOutLength.SecondsDecimals = 0
        Me.tsTimeOutLength.Size = New System.Drawing.Size(200, 20)
        Me.tsTimeOutLength.TabIndex = 4
        Me.tsTimeOutLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsTimeOutLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTimeOutLength.TimeLabel = "Timeout length:"
        '
        'chkSaveWindowState
        '
        Me.chkSaveWindowState.AutoSize = True
        Me.chkSaveWindowState.Location = New System.Drawing.Point(31, 280)
        Me.chkSaveWindowState.Name = "chkSaveWindowState"
        Me.chkSaveWindowState.Size = New System.Drawing.Size(188, 17)
        Me.chkSaveWindowState.TabIndex = 7
        Me.chkSaveWindowState.Text = "Save size and position of windows"
        Me.chkSaveWindowState.UseVisualStyleBackColor = True
        '
        'cdsPeriodDirection
        '
        Me.cdsPeriodDirection.BackColor = System.Drawing.Color.Transparent
        Me.cdsPeriodDirection.BoxWidth = CType(70, Long)
        Me.cdsPeriodDirection.ClockDirectionLabel = "Clock direction:"
        Me.cdsPeriodDirection.ClockDirectionSetting = GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Down
        Me.cdsPeriodDirection.LabelWidth = CType(110, Long)
        Me.cdsPeriodDirection.Location = New System.Drawing.Point(31, 194)
        Me.cdsPeriodDirection.Name = "cdsPeriodDirection"
        Me.cdsPeriodDirection.Size = New System.Drawing.Size(180, 21)
        Me.cdsPeriodDirection.TabIndex = 5
        '
        'psScoreboard
        '
        Me.psScoreboard.BackColor = System.Drawing.Color.Transparent
        Me.psScoreboard.ChangeButtonText = "Change"
        Me.psScoreboard.ClearButtonText = "Clear"
        Me.psScoreboard.Location = New System.Drawing.Point(361, 100)
        Me.psScoreboard.Name = "psScoreboard"
        Me.psScoreboard.Picture = Nothing
        Me.psScoreboard.PictureLabel = "Picture:"
        Me.psScoreboard.PictureSize = New System.Drawing.Size(125, 125)
        Me.psScoreboard.Size = New System.Drawing.Size(188, 141)
        Me.psScoreboard.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(184, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Seconds"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(133, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Minutes"
        '
        'tsPeriodLength
        '
        Me.tsPeriodLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodLength.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodLength.BoxWidthHours = CType(40, Long)
        Me.tsPeriodLength.BoxWidthMinutes = CType(40, Long)
        Me.tsPeriodLength.BoxWidthSeconds = CType(40, Long)
        Me.tsPeriodLength.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsPeriodLength.LabelWidth = CType(110, Long)
        Me.tsPeriodLength.Location = New System.Drawing.Point(31, 103)
        Me.tsPeriodLength.MaxHours = CType(0, Long)
        Me.tsPeriodLength.MaxMinutes = CType(99, Long)
        Me.tsPeriodLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsPeriodLength.Name = "tsPeriodLength"
        Me.tsPeriodLength.SecondsDecimals = 0
        Me.tsPeriodLength.Size = New System.Drawing.Size(200, 20)
        Me.tsPeriodLength.TabIndex = 3
        Me.tsPeriodLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodLength.TimeLabel = "Period length:"
        '
        'chkShowControlScreen
        '
        Me.chkShowControlScreen.AutoSize = True
        Me.chkShowControlScreen.Location = New System.Drawing.Point(31, 257)
        Me.chkShowControlScreen.Name = "chkShowControlScreen"
        Me.chkShowControlScreen.Size = New System.Drawing.Size(123, 17)
        Me.chkShowControlScreen.TabIndex = 6
        Me.chkShowControlScreen.Text = "Show control screen"
        Me.chkShowControlScreen.UseVisualStyleBackColor = True
        '
        'dsDigitType
        '
        Me.dsDigitType.BackColor = System.Drawing.Color.Transparent
        Me.dsDigitType.BoxWidth = CType(120, Long)
        Me.dsDigitType.DigitSize = CType(45, Long)
        Me.dsDigitType.DigitTypeLabel = "Digit type:"
        Me.dsDigitType.DigitTypeSetting = GALRARIX.LED.LEDTypeEnum.Segments
        Me.dsDigitType.Location = New System.Drawing.Point(361, 29)
        Me.dsDigitType.Name = "dsDigitType"
        Me.dsDigitType.Size = New System.Drawing.Size(158, 55)
        Me.dsDigitType.TabIndex = 9
        '
        'tsTitle
        '
        Me.tsTitle.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTitle.BackColor = System.Drawing.Color.Transparent
        Me.tsTitle.BoxWidth = CType(170, Long)
        Me.tsTitle.LabelWidth = CType(110, Long)
        Me.tsTitle.Location = New System.Drawing.Point(31, 29)
        Me.tsTitle.MaxLength = 120
        Me.tsTitle.Name = "tsTitle"
        Me.tsTitle.SelectionLength = 0
        Me.tsTitle.SelectionStart = 0
        Me.tsTitle.Size = New System.Drawing.Size(280, 20)
        Me.tsTitle.TabIndex = 0
        Me.tsTitle.Text = Nothing
        Me.tsTitle.TextLabel = "Scoreboard Title:"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(464, 461)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(545, 461)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 496)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options - Basketball Scoreboard Dual"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.nudScorePhraseDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ksStartStopClock As GALRARIX.Options.KeySelect
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ksBuzzer As GALRARIX.Options.KeySelect
    Friend WithEvents ksGameClockSwitch As GALRARIX.Options.KeySelect
    Friend WithEvents ksResetClock As GALRARIX.Options.KeySelect
    Friend WithEvents ksC2T2ScorePlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksC2T1ScorePlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksC1T2ScorePlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksNewGame As GALRARIX.Options.KeySelect
    Friend WithEvents ksPeriodPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksC1T1ScorePlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents btnResetKeys As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents csPeriodTime As GALRARIX.Options.ColorSelect
    Friend WithEvents csPossLights As GALRARIX.Options.ColorSelect
    Friend WithEvents csText As GALRARIX.Options.ColorSelect
    Friend WithEvents csScores As GALRARIX.Options.ColorSelect
    Friend WithEvents csPeriod As GALRARIX.Options.ColorSelect
    Friend WithEvents csNumberBackground As GALRARIX.Options.ColorSelect
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udSelectedThickness As System.Windows.Forms.NumericUpDown
    Friend WithEvents csSelectedElement As GALRARIX.Options.ColorSelect
    Friend WithEvents csFormBackground As GALRARIX.Options.ColorSelect
    Friend WithEvents btnResetColors As System.Windows.Forms.Button
    Friend WithEvents tsCourt2 As GALRARIX.Options.TextSelect
    Friend WithEvents tsCourt1 As GALRARIX.Options.TextSelect
    Friend WithEvents tsTitle As GALRARIX.Options.TextSelect
    Friend WithEvents tsPeriodHalf As GALRARIX.Options.TextSelect
    Friend WithEvents psTeamLogoVisitor As GALRARIX.Options.PictureSelect
    Friend WithEvents psTeamLogoHome As GALRARIX.Options.PictureSelect
    Friend WithEvents ssEndOfPeriod As GALRARIX.Options.SoundSelect
    Friend WithEvents ssBuzzer As GALRARIX.Options.SoundSelect
    Friend WithEvents chkShowControlScreen As System.Windows.Forms.CheckBox
    Friend WithEvents dsDigitType As GALRARIX.Options.DigitTypeSelect
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tsPeriodLength As GALRARIX.Options.TimeSelect
    Friend WithEvents ksC1NoPoss As GALRARIX.Options.KeySelect
    Friend WithEvents tsTeamNameCourt2Team2 As GALRARIX.Options.TextSelect
    Friend WithEvents tsTeamNameCourt1Team2 As GALRARIX.Options.TextSelect
    Friend WithEvents tsTeamNameCourt1Team1 As GALRARIX.Options.TextSelect
    Friend WithEvents tsTeamNameCourt2Team1 As GALRARIX.Options.TextSelect
    Friend WithEvents ksC2NoPoss As GALRARIX.Options.KeySelect
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ksC2T2Poss As GALRARIX.Options.KeySelect
    Friend WithEvents ksC2T1Poss As GALRARIX.Options.KeySelect
    Friend WithEvents ksC1T2Poss As GALRARIX.Options.KeySelect
    Friend WithEvents ksC1T1Poss As GALRARIX.Options.KeySelect
    Friend WithEvents psScoreboard As GALRARIX.Options.PictureSelect
    Friend WithEvents cdsPeriodDirection As GALRARIX.Options.ClockDirectionSelect
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnPrintForm As System.Windows.Forms.Button
    Friend WithEvents chkSaveWindowState As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents tsPossession As GALRARIX.Options.TextSelect
    Friend WithEvents btnResetAllText As System.Windows.Forms.Button
    Friend WithEvents ksTimeOut As GALRARIX.Options.KeySelect
    Friend WithEvents ssEndOfTimeout As GALRARIX.Options.SoundSelect
    Friend WithEvents tsTimeOutLength As GALRARIX.Options.TimeSelect
    Friend WithEvents chkShowScores As System.Windows.Forms.CheckBox
    Friend WithEvents txtScorePhrases As System.Windows.Forms.TextBox
    Friend WithEvents lblScorePhrases As System.Windows.Forms.Label
    Friend WithEvents nudScorePhraseDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblScorePhraseDuration As System.Windows.Forms.Label
    Friend WithEvents lblScorePhraseDurationSeconds As System.Windows.Forms.Label
    Friend WithEvents ksShowScorePhrase As GALRARIX.Options.KeySelect
    Friend WithEvents csScorePhrase As GALRARIX.Options.ColorSelect

End Class
