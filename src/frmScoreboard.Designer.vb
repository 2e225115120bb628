<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreboard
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
        Me.lblScorePhrase = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox
        Me.ledtPeriodTime = New GALRARIX.LED.LEDTime
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.lblCourt1Team1 = New System.Windows.Forms.Label
        Me.lblCourt2Team1 = New System.Windows.Forms.Label
        Me.lednCourt1Team1 = New GALRARIX.LED.LEDNumber
        Me.lednCourt2Team1 = New GALRARIX.LED.LEDNumber
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.lblPossCourt1Team1 = New System.Windows.Forms.Label
        Me.lblPossCourt2Team1 = New System.Windows.Forms.Label
        Me.lednPeriod = New GALRARIX.LED.LEDNumber
        Me.lblCourt1 = New System.Windows.Forms.Label
        Me.lblCourt2 = New System.Windows.Forms.Label
        Me.lblPossCourt1 = New System.Windows.Forms.Label
        Me.lblPossCourt2 = New System.Windows.Forms.Label
        Me.lblPossCourt1Team2 = New System.Windows.Forms.Label
        Me.lblPossCourt2Team2 = New System.Windows.Forms.Label
        Me.lednCourt1Team2 = New GALRARIX.LED.LEDNumber
        Me.lednCourt2Team2 = New GALRARIX.LED.LEDNumber
        Me.picScoreboard = New System.Windows.Forms.PictureBox
        Me.lblCourt1Team2 = New System.Windows.Forms.Label
        Me.lblCourt2Team2 = New System.Windows.Forms.Label
        Me.tmrClocks = New System.Windows.Forms.Timer(Me.components)
        Me.tmrScorePhrase = New System.Windows.Forms.Timer(Me.components)
        Me.cmsScoreboard = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScoreboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsScoreboard.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblScorePhrase
        '
        Me.lblScorePhrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScorePhrase.ForeColor = System.Drawing.Color.Yellow
        Me.lblScorePhrase.Location = New System.Drawing.Point(190, 420)
        Me.lblScorePhrase.Name = "lblScorePhrase"
        Me.lblScorePhrase.Size = New System.Drawing.Size(572, 90)
        Me.lblScorePhrase.TabIndex = 0
        Me.lblScorePhrase.Text = "Score phrase"
        Me.lblScorePhrase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScorePhrase.UseMnemonic = False
        Me.lblScorePhrase.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(8, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(937, 57)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Basketball Scoreboard Dual"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.UseMnemonic = False
        '
        'picTeamLogoHome
        '
        Me.picTeamLogoHome.Location = New System.Drawing.Point(28, 80)
        Me.picTeamLogoHome.Name = "picTeamLogoHome"
        Me.picTeamLogoHome.Size = New System.Drawing.Size(162, 95)
        Me.picTeamLogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoHome.TabIndex = 2
        Me.picTeamLogoHome.TabStop = False
        '
        'picTeamLogoVisitor
        '
        Me.picTeamLogoVisitor.Location = New System.Drawing.Point(763, 80)
        Me.picTeamLogoVisitor.Name = "picTeamLogoVisitor"
        Me.picTeamLogoVisitor.Size = New System.Drawing.Size(162, 95)
        Me.picTeamLogoVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoVisitor.TabIndex = 3
        Me.picTeamLogoVisitor.TabStop = False
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPeriodTime.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPeriodTime.FontSize = 70
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(301, 76)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 5
        Me.ledtPeriodTime.PaddingSeparator = 8
        Me.ledtPeriodTime.PaddingVertical = 5
        Me.ledtPeriodTime.Parts = New Long() {CType(99, Long), CType(99, Long)}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(350, 130)
        Me.ledtPeriodTime.Spacing = 10
        Me.ledtPeriodTime.TabIndex = 4
        Me.ledtPeriodTime.TabStop = False
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(216, 120)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(56, 33)
        Me.lblTimeout.TabIndex = 5
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.UseMnemonic = False
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Visible = False
        '
        'lblCourt1Team1
        '
        Me.lblCourt1Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1Team1.ForeColor = System.Drawing.Color.White
        Me.lblCourt1Team1.Location = New System.Drawing.Point(28, 178)
        Me.lblCourt1Team1.Name = "lblCourt1Team1"
        Me.lblCourt1Team1.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt1Team1.TabIndex = 6
        Me.lblCourt1Team1.Text = "Home 1"
        Me.lblCourt1Team1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCourt1Team1.UseMnemonic = False
        '
        'lblCourt2Team1
        '
        Me.lblCourt2Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt2Team1.ForeColor = System.Drawing.Color.White
        Me.lblCourt2Team1.Location = New System.Drawing.Point(763, 178)
        Me.lblCourt2Team1.Name = "lblCourt2Team1"
        Me.lblCourt2Team1.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt2Team1.TabIndex = 7
        Me.lblCourt2Team1.Text = "Home 2"
        Me.lblCourt2Team1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCourt2Team1.UseMnemonic = False
        '
        'lednCourt1Team1
        '
        Me.lednCourt1Team1.BackColor = System.Drawing.Color.Black
        Me.lednCourt1Team1.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednCourt1Team1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednCourt1Team1.FontSize = 70
        Me.lednCourt1Team1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednCourt1Team1.Location = New System.Drawing.Point(47, 230)
        Me.lednCourt1Team1.MaxValue = CType(199, Long)
        Me.lednCourt1Team1.Name = "lednCourt1Team1"
        Me.lednCourt1Team1.PaddingHoriz = 7
        Me.lednCourt1Team1.PaddingVertical = 7
        Me.lednCourt1Team1.Size = New System.Drawing.Size(124, 84)
        Me.lednCourt1Team1.Spacing = 12
        Me.lednCourt1Team1.TabIndex = 8
        Me.lednCourt1Team1.TabStop = False
        Me.lednCourt1Team1.Text = "0"
        '
        'lednCourt2Team1
        '
        Me.lednCourt2Team1.BackColor = System.Drawing.Color.Black
        Me.lednCourt2Team1.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednCourt2Team1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednCourt2Team1.FontSize = 70
        Me.lednCourt2Team1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednCourt2Team1.Location = New System.Drawing.Point(782, 230)
        Me.lednCourt2Team1.MaxValue = CType(199, Long)
        Me.lednCourt2Team1.Name = "lednCourt2Team1"
        Me.lednCourt2Team1.PaddingHoriz = 7
        Me.lednCourt2Team1.PaddingVertical = 7
        Me.lednCourt2Team1.Size = New System.Drawing.Size(124, 84)
        Me.lednCourt2Team1.Spacing = 12
        Me.lednCourt2Team1.TabIndex = 9
        Me.lednCourt2Team1.TabStop = False
        Me.lednCourt2Team1.Text = "0"
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(376, 256)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(200, 46)
        Me.lblPeriod.TabIndex = 10
        Me.lblPeriod.Text = "Period"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPeriod.UseMnemonic = False
        '
        'lblPossCourt1Team1
        '
        Me.lblPossCourt1Team1.AutoSize = True
        Me.lblPossCourt1Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt1Team1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt1Team1.Location = New System.Drawing.Point(300, 266)
        Me.lblPossCourt1Team1.Name = "lblPossCourt1Team1"
        Me.lblPossCourt1Team1.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt1Team1.TabIndex = 11
        Me.lblPossCourt1Team1.Text = "/\"
        Me.lblPossCourt1Team1.UseMnemonic = False
        '
        'lblPossCourt2Team1
        '
        Me.lblPossCourt2Team1.AutoSize = True
        Me.lblPossCourt2Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt2Team1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt2Team1.Location = New System.Drawing.Point(603, 266)
        Me.lblPossCourt2Team1.Name = "lblPossCourt2Team1"
        Me.lblPossCourt2Team1.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt2Team1.TabIndex = 12
        Me.lblPossCourt2Team1.Text = "/\"
        Me.lblPossCourt2Team1.UseMnemonic = False
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPeriod.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPeriod.FontSize = 70
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(450, 308)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 7
        Me.lednPeriod.PaddingVertical = 7
        Me.lednPeriod.Size = New System.Drawing.Size(53, 84)
        Me.lednPeriod.Spacing = 12
        Me.lednPeriod.TabIndex = 13
        Me.lednPeriod.TabStop = False
        Me.lednPeriod.Text = "1"
        '
        'lblCourt1
        '
        Me.lblCourt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1.ForeColor = System.Drawing.Color.White
        Me.lblCourt1.Location = New System.Drawing.Point(28, 323)
        Me.lblCourt1.Name = "lblCourt1"
        Me.lblCourt1.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt1.TabIndex = 14
        Me.lblCourt1.Text = "Court 1"
        Me.lblCourt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCourt1.UseMnemonic = False
        '
        'lblCourt2
        '
        Me.lblCourt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt2.ForeColor = System.Drawing.Color.White
        Me.lblCourt2.Location = New System.Drawing.Point(763, 323)
        Me.lblCourt2.Name = "lblCourt2"
        Me.lblCourt2.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt2.TabIndex = 15
        Me.lblCourt2.Text = "Court 2"
        Me.lblCourt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCourt2.UseMnemonic = False
        '
        'lblPossCourt1
        '
        Me.lblPossCourt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt1.ForeColor = System.Drawing.Color.White
        Me.lblPossCourt1.Location = New System.Drawing.Point(265, 326)
        Me.lblPossCourt1.Name = "lblPossCourt1"
        Me.lblPossCourt1.Size = New System.Drawing.Size(120, 40)
        Me.lblPossCourt1.TabIndex = 16
        Me.lblPossCourt1.Text = "POSS"
        Me.lblPossCourt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPossCourt1.UseMnemonic = False
        '
        'lblPossCourt2
        '
        Me.lblPossCourt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt2.ForeColor = System.Drawing.Color.White
        Me.lblPossCourt2.Location = New System.Drawing.Point(568, 326)
        Me.lblPossCourt2.Name = "lblPossCourt2"
        Me.lblPossCourt2.Size = New System.Drawing.Size(120, 40)
        Me.lblPossCourt2.TabIndex = 17
        Me.lblPossCourt2.Text = "POSS"
        Me.lblPossCourt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPossCourt2.UseMnemonic = False
        '
        'lblPossCourt1Team2
        '
        Me.lblPossCourt1Team2.AutoSize = True
        Me.lblPossCourt1Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt1Team2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt1Team2.Location = New System.Drawing.Point(300, 371)
        Me.lblPossCourt1Team2.Name = "lblPossCourt1Team2"
        Me.lblPossCourt1Team2.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt1Team2.TabIndex = 18
        Me.lblPossCourt1Team2.Text = "\/"
        Me.lblPossCourt1Team2.UseMnemonic = False
        '
        'lblPossCourt2Team2
        '
        Me.lblPossCourt2Team2.AutoSize = True
        Me.lblPossCourt2Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt2Team2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt2Team2.Location = New System.Drawing.Point(603, 371)
        Me.lblPossCourt2Team2.Name = "lblPossCourt2Team2"
        Me.lblPossCourt2Team2.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt2Team2.TabIndex = 19
        Me.lblPossCourt2Team2.Text = "\/"
        Me.lblPossCourt2Team2.UseMnemonic = False
        '
        'lednCourt1Team2
        '
        Me.lednCourt1Team2.BackColor = System.Drawing.Color.Black
        Me.lednCourt1Team2.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednCourt1Team2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednCourt1Team2.FontSize = 70
        Me.lednCourt1Team2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednCourt1Team2.Location = New System.Drawing.Point(47, 378)
        Me.lednCourt1Team2.MaxValue = CType(199, Long)
        Me.lednCourt1Team2.Name = "lednCourt1Team2"
        Me.lednCourt1Team2.PaddingHoriz = 7
        Me.lednCourt1Team2.PaddingVertical = 7
        Me.lednCourt1Team2.Size = New System.Drawing.Size(124, 84)
        Me.lednCourt1Team2.Spacing = 12
        Me.lednCourt1Team2.TabIndex = 20
        Me.lednCourt1Team2.TabStop = False
        Me.lednCourt1Team2.Text = "0"
        '
        'lednCourt2Team2
        '
        Me.lednCourt2Team2.BackColor = System.Drawing.Color.Black
        Me.lednCourt2Team2.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednCourt2Team2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednCourt2Team2.FontSize = 70
        Me.lednCourt2Team2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednCourt2Team2.Location = New System.Drawing.Point(782, 378)
        Me.lednCourt2Team2.MaxValue = CType(199, Long)
        Me.lednCourt2Team2.Name = "lednCourt2Team2"
        Me.lednCourt2Team2.PaddingHoriz = 7
        Me.lednCourt2Team2.PaddingVertical = 7
        Me.lednCourt2Team2.Size = New System.Drawing.Size(124, 84)
        Me.lednCourt2Team2.Spacing = 12
        Me.lednCourt2Team2.TabIndex = 21
        Me.lednCourt2Team2.TabStop = False
        Me.lednCourt2Team2.Text = "0"
        '
        'picScoreboard
        '
        Me.picScoreboard.Location = New System.Drawing.Point(416, 404)
        Me.picScoreboard.Name = "picScoreboard"
        Me.picScoreboard.Size = New System.Drawing.Size(120, 120)
        Me.picScoreboard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboard.TabIndex = 22
        Me.picScoreboard.TabStop = False
        '
        'lblCourt1Team2
        '
        Me.lblCourt1Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1Team2.ForeColor = System.Drawing.Color.White
        Me.lblCourt1Team2.Location = New System.Drawing.Point(28, 468)
        Me.lblCourt1Team2.Name = "lblCourt1Team2"
        Me.lblCourt1Team2.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt1Team2.TabIndex = 23
        Me.lblCourt1Team2.Text = "Visitor 1"
        Me.lblCourt1Team2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCourt1Team2.UseMnemonic = False
        '
        'lblCourt2Team2
        '
        Me.lblCourt2Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt2Team2.ForeColor = System.Drawing.Color.White
        Me.lblCourt2Team2.Location = New System.Drawing.Point(763, 468)
        Me.lblCourt2Team2.Name = "lblCourt2Team2"
        Me.lblCourt2Team2.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt2Team2.TabIndex = 24
        Me.lblCourt2Team2.Text = "Visitor 2"
        Me.lblCourt2Team2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCourt2Team2.UseMnemonic = False
        '
        'tmrClocks
        '
        Me.tmrClocks.Enabled = True
        Me.tmrClocks.Interval = 50
        '
        'cmsScoreboard
        '
        Me.cmsScoreboard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptions, Me.mnuHelp, Me.mnuExit})
        Me.cmsScoreboard.Name = "cmsScoreboard"
        Me.cmsScoreboard.Size = New System.Drawing.Size(127, 70)
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(126, 22)
        Me.mnuOptions.Text = "Options..."
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(126, 22)
        Me.mnuHelp.Text = "Help"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(126, 22)
        Me.mnuExit.Text = "Exit"
        '
        'frmScoreboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.ContextMenuStrip = Me.cmsScoreboard
        Me.Controls.Add(Me.lblScorePhrase)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.lblCourt1Team1)
        Me.Controls.Add(Me.lblCourt2Team1)
        Me.Controls.Add(Me.lednCourt1Team1)
        Me.Controls.Add(Me.lednCourt2Team1)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.lblPossCourt1Team1)
        Me.Controls.Add(Me.lblPossCourt2Team1)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lblCourt1)
        Me.Controls.Add(Me.lblCourt2)
        Me.Controls.Add(Me.lblPossCourt1)
        Me.Controls.Add(Me.lblPossCourt2)
        Me.Controls.Add(Me.lblPossCourt1Team2)
        Me.Controls.Add(Me.lblPossCourt2Team2)
        Me.Controls.Add(Me.lednCourt1Team2)
        Me.Controls.Add(Me.lednCourt2Team2)
        Me.Controls.Add(Me.picScoreboard)
        Me.Controls.Add(Me.lblCourt1Team2)
        Me.Controls.Add(Me.lblCourt2Team2)
        Me.KeyPreview = True
        Me.Name = "frmScoreboard"
        Me.Text = "Basketball Scoreboard Dual"
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScoreboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsScoreboard.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblScorePhrase As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents ledtPeriodTime As GALRARIX.LED.LEDTime
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents lblCourt1Team1 As System.Windows.Forms.Label
    Friend WithEvents lblCourt2Team1 As System.Windows.Forms.Label
    Friend WithEvents lednCourt1Team1 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednCourt2Team1 As GALRARIX.LED.LEDNumber
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt1Team1 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt2Team1 As System.Windows.Forms.Label
    Friend WithEvents lednPeriod As GALRARIX.LED.LEDNumber
    Friend WithEvents lblCourt1 As System.Windows.Forms.Label
    Friend WithEvents lblCourt2 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt1 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt2 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt1Team2 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt2Team2 As System.Windows.Forms.Label
    Friend WithEvents lednCourt1Team2 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednCourt2Team2 As GALRARIX.LED.LEDNumber
    Friend WithEvents picScoreboard As System.Windows.Forms.PictureBox
    Friend WithEvents lblCourt1Team2 As System.Windows.Forms.Label
    Friend WithEvents lblCourt2Team2 As System.Windows.Forms.Label
    Friend WithEvents tmrClocks As System.Windows.Forms.Timer
    Friend WithEvents tmrScorePhrase As System.Windows.Forms.Timer
    Friend WithEvents cmsScoreboard As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem

End Class
