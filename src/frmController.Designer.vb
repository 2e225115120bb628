<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmController))
        Me.lblPossCourt2Team2 = New System.Windows.Forms.Label
        Me.lblPossCourt2Team1 = New System.Windows.Forms.Label
        Me.picScoreboard = New System.Windows.Forms.PictureBox
        Me.lblCourt2Team1 = New System.Windows.Forms.Label
        Me.lblCourt1Team1 = New System.Windows.Forms.Label
        Me.lblCourt2Team2 = New System.Windows.Forms.Label
        Me.lblCourt1Team2 = New System.Windows.Forms.Label
        Me.tmrReg = New System.Windows.Forms.Timer(Me.components)
        Me.lednCourt1Team1 = New GALRARIX.LED.LEDNumber
        Me.lednCourt2Team1 = New GALRARIX.LED.LEDNumber
        Me.lednPeriod = New GALRARIX.LED.LEDNumber
        Me.ledtPeriodTime = New GALRARIX.LED.LEDTime
        Me.MyHighlight = New GALRARIX.Common.Highlight
        Me.tmrClocks = New System.Windows.Forms.Timer(Me.components)
        Me.lblPossCourt2 = New System.Windows.Forms.Label
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox
        Me.lblCourt2 = New System.Windows.Forms.Label
        Me.lblPossCourt1Team2 = New System.Windows.Forms.Label
        Me.lblPossCourt1Team1 = New System.Windows.Forms.Label
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblPossCourt1 = New System.Windows.Forms.Label
        Me.lblCourt1 = New System.Windows.Forms.Label
        Me.lblCreatedBy = New System.Windows.Forms.Label
        Me.lednCourt2Team2 = New GALRARIX.LED.LEDNumber
        Me.lednCourt1Team2 = New GALRARIX.LED.LEDNumber
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpInner = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.btnPeriodStartStop = New System.Windows.Forms.Button
        Me.btnPeriodReset = New System.Windows.Forms.Button
        Me.tsPeriodTime = New GALRARIX.Options.TimeSelect
        Me.btnPeriodSet = New System.Windows.Forms.Button
        Me.btnCourt1Team1Plus1 = New System.Windows.Forms.Button
        Me.btnCourt1Team1Minus1 = New System.Windows.Forms.Button
        Me.btnCourt1Team2Minus1 = New System.Windows.Forms.Button
        Me.btnCourt1Team2Plus1 = New System.Windows.Forms.Button
        Me.btnCourt2Team2Minus1 = New System.Windows.Forms.Button
        Me.btnCourt2Team2Plus1 = New System.Windows.Forms.Button
        Me.btnCourt2Team1Minus1 = New System.Windows.Forms.Button
        Me.btnCourt2Team1Plus1 = New System.Windows.Forms.Button
        Me.btnPeriodMinus1 = New System.Windows.Forms.Button
        Me.btnPeriodPlus1 = New System.Windows.Forms.Button
        Me.btnNewGame = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnClockSwitch = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnBuzzer = New System.Windows.Forms.Button
        Me.btnTimeout = New System.Windows.Forms.Button
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.btnShowScorePhrase = New System.Windows.Forms.Button
        CType(Me.picScoreboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPossCourt2Team2
        '
        Me.lblPossCourt2Team2.AutoSize = True
        Me.lblPossCourt2Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt2Team2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt2Team2.Location = New System.Drawing.Point(603, 371)
        Me.lblPossCourt2Team2.Name = "lblPossCourt2Team2"
        Me.lblPossCourt2Team2.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt2Team2.TabIndex = 8
        Me.lblPossCourt2Team2.Text = "\/"
        '
        'lblPossCourt2Team1
        '
        Me.lblPossCourt2Team1.AutoSize = True
        Me.lblPossCourt2Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt2Team1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt2Team1.Location = New System.Drawing.Point(603, 266)
        Me.lblPossCourt2Team1.Name = "lblPossCourt2Team1"
        Me.lblPossCourt2Team1.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt2Team1.TabIndex = 4
        Me.lblPossCourt2Team1.Text = "/\"
        '
        'picScoreboard
        '
        Me.picScoreboard.Location = New System.Drawing.Point(447, 434)
        Me.picScoreboard.Name = "picScoreboard"
        Me.picScoreboard.Size = New System.Drawing.Size(59, 80)
        Me.picScoreboard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboard.TabIndex = 49
        Me.picScoreboard.TabStop = False
        '
        'lblCourt2Team1
        '
        Me.lblCourt2Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt2Team1.ForeColor = System.Drawing.Color.White
        Me.lblCourt2Team1.Location = New System.Drawing.Point(763, 178)
        Me.lblCourt2Team1.Name = "lblCourt2Team1"
        Me.lblCourt2Team1.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt2Team1.TabIndex = 48
        Me.lblCourt2Team1.Text = "Team 1 g"
        Me.lblCourt2Team1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCourt2Team1.UseMnemonic = False
        '
        'lblCourt1Team1
        '
        Me.lblCourt1Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1Team1.ForeColor = System.Drawing.Color.White
        Me.lblCourt1Team1.Location = New System.Drawing.Point(28, 178)
        Me.lblCourt1Team1.Name = "lblCourt1Team1"
        Me.lblCourt1Team1.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt1Team1.TabIndex = 47
        Me.lblCourt1Team1.Text = "Home 1"
        Me.lblCourt1Team1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblCourt1Team1.UseMnemonic = False
        '
        'lblCourt2Team2
        '
        Me.lblCourt2Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt2Team2.ForeColor = System.Drawing.Color.White
        Me.lblCourt2Team2.Location = New System.Drawing.Point(763, 468)
        Me.lblCourt2Team2.Name = "lblCourt2Team2"
        Me.lblCourt2Team2.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt2Team2.TabIndex = 46
        Me.lblCourt2Team2.Text = "Team 1 g"
        Me.lblCourt2Team2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCourt2Team2.UseMnemonic = False
        '
        'lblCourt1Team2
        '
        Me.lblCourt1Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1Team2.ForeColor = System.Drawing.Color.White
        Me.lblCourt1Team2.Location = New System.Drawing.Point(28, 468)
        Me.lblCourt1Team2.Name = "lblCourt1Team2"
        Me.lblCourt1Team2.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt1Team2.TabIndex = 45
        Me.lblCourt1Team2.Text = "Team 1 g"
        Me.lblCourt1Team2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCourt1Team2.UseMnemonic = False
        '
        'tmrReg
        '
        Me.tmrReg.Interval = 240000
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
        Me.lednCourt1Team1.TabIndex = 1
        Me.lednCourt1Team1.Text = "199"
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
        Me.lednCourt2Team1.TabIndex = 5
        Me.lednCourt2Team1.Text = "199"
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPeriod.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPeriod.FontSize = 70
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(417, 308)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 7
        Me.lednPeriod.PaddingVertical = 7
        Me.lednPeriod.Size = New System.Drawing.Size(53, 84)
        Me.lednPeriod.Spacing = 12
        Me.lednPeriod.TabIndex = 3
        Me.lednPeriod.Text = "9"
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPeriodTime.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPeriodTime.FontSize = 70
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(371, 84)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 5
        Me.ledtPeriodTime.PaddingSeparator = 8
        Me.ledtPeriodTime.PaddingVertical = 5
        Me.ledtPeriodTime.Parts = New Long() {CType(99, Long), CType(99, Long)}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(210, 80)
        Me.ledtPeriodTime.Spacing = 10
        Me.ledtPeriodTime.TabIndex = 0
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(243, 231)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(33, 33)
        Me.MyHighlight.TabIndex = 42
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        Me.MyHighlight.ThicknessProportion = 1.0!
        '
        'tmrClocks
        '
        Me.tmrClocks.Enabled = True
        Me.tmrClocks.Interval = 50
        '
        'lblPossCourt2
        '
        Me.lblPossCourt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt2.ForeColor = System.Drawing.Color.White
        Me.lblPossCourt2.Location = New System.Drawing.Point(568, 326)
        Me.lblPossCourt2.Name = "lblPossCourt2"
        Me.lblPossCourt2.Size = New System.Drawing.Size(120, 40)
        Me.lblPossCourt2.TabIndex = 52
        Me.lblPossCourt2.Text = "POSS"
        Me.lblPossCourt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPossCourt2.UseMnemonic = False
        '
        'picTeamLogoVisitor
        '
        Me.picTeamLogoVisitor.Location = New System.Drawing.Point(763, 80)
        Me.picTeamLogoVisitor.Name = "picTeamLogoVisitor"
        Me.picTeamLogoVisitor.Size = New System.Drawing.Size(162, 95)
        Me.picTeamLogoVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoVisitor.TabIndex = 41
        Me.picTeamLogoVisitor.TabStop = False
        '
        'lblCourt2
        '
        Me.lblCourt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt2.ForeColor = System.Drawing.Color.White
        Me.lblCourt2.Location = New System.Drawing.Point(763, 323)
        Me.lblCourt2.Name = "lblCourt2"
        Me.lblCourt2.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt2.TabIndex = 40
        Me.lblCourt2.Text = "Team 1 g"
        Me.lblCourt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCourt2.UseMnemonic = False
        '
        'lblPossCourt1Team2
        '
        Me.lblPossCourt1Team2.AutoSize = True
        Me.lblPossCourt1Team2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt1Team2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt1Team2.Location = New System.Drawing.Point(300, 371)
        Me.lblPossCourt1Team2.Name = "lblPossCourt1Team2"
        Me.lblPossCourt1Team2.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt1Team2.TabIndex = 7
        Me.lblPossCourt1Team2.Text = "\/"
        '
        'lblPossCourt1Team1
        '
        Me.lblPossCourt1Team1.AutoSize = True
        Me.lblPossCourt1Team1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt1Team1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPossCourt1Team1.Location = New System.Drawing.Point(300, 266)
        Me.lblPossCourt1Team1.Name = "lblPossCourt1Team1"
        Me.lblPossCourt1Team1.Size = New System.Drawing.Size(50, 55)
        Me.lblPossCourt1Team1.TabIndex = 2
        Me.lblPossCourt1Team1.Text = "/\"
        '
        'picTeamLogoHome
        '
        Me.picTeamLogoHome.Location = New System.Drawing.Point(28, 80)
        Me.picTeamLogoHome.Name = "picTeamLogoHome"
        Me.picTeamLogoHome.Size = New System.Drawing.Size(162, 95)
        Me.picTeamLogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoHome.TabIndex = 37
        Me.picTeamLogoHome.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(8, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(937, 57)
        Me.lblTitle.TabIndex = 36
        Me.lblTitle.Text = "Brisaliag Stadium Plex"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.UseMnemonic = False
        '
        'lblPossCourt1
        '
        Me.lblPossCourt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossCourt1.ForeColor = System.Drawing.Color.White
        Me.lblPossCourt1.Location = New System.Drawing.Point(265, 326)
        Me.lblPossCourt1.Name = "lblPossCourt1"
        Me.lblPossCourt1.Size = New System.Drawing.Size(120, 40)
        Me.lblPossCourt1.TabIndex = 35
        Me.lblPossCourt1.Text = "POSS"
        Me.lblPossCourt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPossCourt1.UseMnemonic = False
        '
        'lblCourt1
        '
        Me.lblCourt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1.ForeColor = System.Drawing.Color.White
        Me.lblCourt1.Location = New System.Drawing.Point(28, 323)
        Me.lblCourt1.Name = "lblCourt1"
        Me.lblCourt1.Size = New System.Drawing.Size(162, 46)
        Me.lblCourt1.TabIndex = 33
        Me.lblCourt1.Text = "Court 1"
        Me.lblCourt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCourt1.UseMnemonic = False
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(376, 231)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(200, 18)
        Me.lblCreatedBy.TabIndex = 32
        Me.lblCreatedBy.Text = "www.norrirex.example"
        Me.lblCreatedBy.UseMnemonic = False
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
        Me.lednCourt2Team2.TabIndex = 9
        Me.lednCourt2Team2.Text = "199"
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
        Me.lednCourt1Team2.TabIndex = 6
        Me.lednCourt1Team2.Text = "199"
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(376, 256)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(200, 46)
        Me.lblPeriod.TabIndex = 34
        Me.lblPeriod.Text = "PERIODg"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPeriod.UseMnemonic = False
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(14, 71)
        Me.shpOuter.Name = "RectangleShape1"
        Me.shpOuter.SelectionColor = System.Drawing.Color.Transparent
        Me.shpOuter.Size = New System.Drawing.Size(923, 453)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpInner, Me.shpOuter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 53
        Me.ShapeContainer1.TabStop = False
        '
        'shpInner
        '
        Me.shpInner.BorderColor = System.Drawing.Color.White
        Me.shpInner.BorderWidth = 7
        Me.shpInner.CornerRadius = 15
        Me.shpInner.Location = New System.Drawing.Point(201, 74)
        Me.shpInner.Name = "shpInner"
        Me.shpInner.SelectionColor = System.Drawing.Color.Transparent
        Me.shpInner.Size = New System.Drawing.Size(549, 145)
        '
        'btnPeriodStartStop
        '
        Me.btnPeriodStartStop.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodStartStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodStartStop.Location = New System.Drawing.Point(587, 84)
        Me.btnPeriodStartStop.Name = "btnPeriodStartStop"
        Me.btnPeriodStartStop.Size = New System.Drawing.Size(149, 37)
        Me.btnPeriodStartStop.TabIndex = 54
        Me.btnPeriodStartStop.TabStop = False
        Me.btnPeriodStartStop.Text = "Start / stop"
        Me.btnPeriodStartStop.UseVisualStyleBackColor = True
        '
        'btnPeriodReset
        '
        Me.btnPeriodReset.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodReset.Location = New System.Drawing.Point(587, 127)
        Me.btnPeriodReset.Name = "btnPeriodReset"
        Me.btnPeriodReset.Size = New System.Drawing.Size(149, 37)
        Me.btnPeriodReset.TabIndex = 55
        Me.btnPeriodReset.TabStop = False
        Me.btnPeriodReset.Text = "Reset"
        Me.btnPeriodReset.UseVisualStyleBackColor = True
        '
        'tsPeriodTime
        '
        Me.tsPeriodTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodTime.BoxWidthHours = CType(83, Long)
        Me.tsPeriodTime.BoxWidthMinutes = CType(83, Long)
        Me.tsPeriodTime.BoxWidthSeconds = CType(106, Long)
        Me.tsPeriodTime.ForeColor = System.Drawing.Color.White
        Me.tsPeriodTime.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodTime.LabelWidth = CType(170, Long)
        Me.tsPeriodTime.Location = New System.Drawing.Point(280, 170)
        Me.tsPeriodTime.MaxHours = CType(0, Long)
        Me.tsPeriodTime.MaxMinutes = CType(99, Long)
        Me.tsPeriodTime.MaxSeconds = New Decimal(New Integer() {599, 0, 0, 65536})
        Me.tsPeriodTime.Name = "tsPeriodTime"
        Me.tsPeriodTime.SecondsDecimals = 1
        Me.tsPeriodTime.Size = New System.Drawing.Size(382, 40)
        Me.tsPeriodTime.TabIndex = 56
        Me.tsPeriodTime.TabStop = False
        Me.tsPeriodTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodTime.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodTime.TimeLabel = "Period Time:"
        '
        'btnPeriodSet
        '
        Me.btnPeriodSet.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodSet.Location = New System.Drawing.Point(668, 172)
        Me.btnPeriodSet.Name = "btnPeriodSet"
        Me.btnPeriodSet.Size = New System.Drawing.Size(68, 37)
        Me.btnPeriodSet.TabIndex = 57
        Me.btnPeriodSet.TabStop = False
        Me.btnPeriodSet.Text = "Set"
        Me.btnPeriodSet.UseVisualStyleBackColor = True
        '
        'btnCourt1Team1Plus1
        '
        Me.btnCourt1Team1Plus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt1Team1Plus1.Location = New System.Drawing.Point(177, 230)
        Me.btnCourt1Team1Plus1.Name = "btnCourt1Team1Plus1"
        Me.btnCourt1Team1Plus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt1Team1Plus1.TabIndex = 58
        Me.btnCourt1Team1Plus1.TabStop = False
        Me.btnCourt1Team1Plus1.Text = "+ 1"
        Me.btnCourt1Team1Plus1.UseVisualStyleBackColor = True
        '
        'btnCourt1Team1Minus1
        '
        Me.btnCourt1Team1Minus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt1Team1Minus1.Location = New System.Drawing.Point(177, 277)
        Me.btnCourt1Team1Minus1.Name = "btnCourt1Team1Minus1"
        Me.btnCourt1Team1Minus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt1Team1Minus1.TabIndex = 59
        Me.btnCourt1Team1Minus1.TabStop = False
        Me.btnCourt1Team1Minus1.Text = "- 1"
        Me.btnCourt1Team1Minus1.UseVisualStyleBackColor = True
        '
        'btnCourt1Team2Minus1
        '
        Me.btnCourt1Team2Minus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt1Team2Minus1.Location = New System.Drawing.Point(177, 425)
        Me.btnCourt1Team2Minus1.Name = "btnCourt1Team2Minus1"
        Me.btnCourt1Team2Minus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt1Team2Minus1.TabIndex = 61
        Me.btnCourt1Team2Minus1.TabStop = False
        Me.btnCourt1Team2Minus1.Text = "- 1"
        Me.btnCourt1Team2Minus1.UseVisualStyleBackColor = True
        '
        'btnCourt1Team2Plus1
        '
        Me.btnCourt1Team2Plus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt1Team2Plus1.Location = New System.Drawing.Point(177, 378)
        Me.btnCourt1Team2Plus1.Name = "btnCourt1Team2Plus1"
        Me.btnCourt1Team2Plus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt1Team2Plus1.TabIndex = 60
        Me.btnCourt1Team2Plus1.TabStop = False
        Me.btnCourt1Team2Plus1.Text = "+ 1"
        Me.btnCourt1Team2Plus1.UseVisualStyleBackColor = True
        '
        'btnCourt2Team2Minus1
        '
        Me.btnCourt2Team2Minus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt2Team2Minus1.Location = New System.Drawing.Point(716, 425)
        Me.btnCourt2Team2Minus1.Name = "btnCourt2Team2Minus1"
        Me.btnCourt2Team2Minus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt2Team2Minus1.TabIndex = 63
        Me.btnCourt2Team2Minus1.TabStop = False
        Me.btnCourt2Team2Minus1.Text = "- 1"
        Me.btnCourt2Team2Minus1.UseVisualStyleBackColor = True
        '
        'btnCourt2Team2Plus1
        '
        Me.btnCourt2Team2Plus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt2Team2Plus1.Location = New System.Drawing.Point(716, 378)
        Me.btnCourt2Team2Plus1.Name = "btnCourt2Team2Plus1"
        Me.btnCourt2Team2Plus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt2Team2Plus1.TabIndex = 62
        Me.btnCourt2Team2Plus1.TabStop = False
        Me.btnCourt2Team2Plus1.Text = "+ 1"
        Me.btnCourt2Team2Plus1.UseVisualStyleBackColor = True
        '
        'btnCourt2Team1Minus1
        '
        Me.btnCourt2Team1Minus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt2Team1Minus1.Location = New System.Drawing.Point(716, 277)
        Me.btnCourt2Team1Minus1.Name = "btnCourt2Team1Minus1"
        Me.btnCourt2Team1Minus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt2Team1Minus1.TabIndex = 65
        Me.btnCourt2Team1Minus1.TabStop = False
        Me.btnCourt2Team1Minus1.Text = "- 1"
        Me.btnCourt2Team1Minus1.UseVisualStyleBackColor = True
        '
        'btnCourt2Team1Plus1
        '
        Me.btnCourt2Team1Plus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt2Team1Plus1.Location = New System.Drawing.Point(716, 230)
        Me.btnCourt2Team1Plus1.Name = "btnCourt2Team1Plus1"
        Me.btnCourt2Team1Plus1.Size = New System.Drawing.Size(60, 37)
        Me.btnCourt2Team1Plus1.TabIndex = 64
        Me.btnCourt2Team1Plus1.TabStop = False
        Me.btnCourt2Team1Plus1.Text = "+ 1"
        Me.btnCourt2Team1Plus1.UseVisualStyleBackColor = True
        '
        'btnPeriodMinus1
        '
        Me.btnPeriodMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodMinus1.Location = New System.Drawing.Point(476, 355)
        Me.btnPeriodMinus1.Name = "btnPeriodMinus1"
        Me.btnPeriodMinus1.Size = New System.Drawing.Size(60, 37)
        Me.btnPeriodMinus1.TabIndex = 8
        Me.btnPeriodMinus1.TabStop = False
        Me.btnPeriodMinus1.Text = "- 1"
        Me.btnPeriodMinus1.UseVisualStyleBackColor = True
        '
        'btnPeriodPlus1
        '
        Me.btnPeriodPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodPlus1.Location = New System.Drawing.Point(476, 308)
        Me.btnPeriodPlus1.Name = "btnPeriodPlus1"
        Me.btnPeriodPlus1.Size = New System.Drawing.Size(60, 37)
        Me.btnPeriodPlus1.TabIndex = 66
        Me.btnPeriodPlus1.TabStop = False
        Me.btnPeriodPlus1.Text = "+ 1"
        Me.btnPeriodPlus1.UseVisualStyleBackColor = True
        '
        'btnNewGame
        '
        Me.btnNewGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewGame.Location = New System.Drawing.Point(512, 477)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(119, 37)
        Me.btnNewGame.TabIndex = 68
        Me.btnNewGame.TabStop = False
        Me.btnNewGame.Text = "New Game"
        Me.btnNewGame.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(637, 477)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(119, 37)
        Me.btnExit.TabIndex = 69
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnClockSwitch
        '
        Me.btnClockSwitch.BackColor = System.Drawing.Color.Transparent
        Me.btnClockSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClockSwitch.Location = New System.Drawing.Point(216, 84)
        Me.btnClockSwitch.Name = "btnClockSwitch"
        Me.btnClockSwitch.Size = New System.Drawing.Size(149, 37)
        Me.btnClockSwitch.TabIndex = 70
        Me.btnClockSwitch.TabStop = False
        Me.btnClockSwitch.Text = "Game / Clock"
        Me.btnClockSwitch.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(197, 477)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(119, 37)
        Me.btnHelp.TabIndex = 71
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptions.Location = New System.Drawing.Point(322, 477)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(119, 37)
        Me.btnOptions.TabIndex = 72
        Me.btnOptions.TabStop = False
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'btnBuzzer
        '
        Me.btnBuzzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuzzer.Location = New System.Drawing.Point(322, 434)
        Me.btnBuzzer.Name = "btnBuzzer"
        Me.btnBuzzer.Size = New System.Drawing.Size(119, 37)
        Me.btnBuzzer.TabIndex = 73
        Me.btnBuzzer.TabStop = False
        Me.btnBuzzer.Text = "Buzzer"
        Me.btnBuzzer.UseVisualStyleBackColor = True
        '
        'btnTimeout
        '
        Me.btnTimeout.BackColor = System.Drawing.Color.Transparent
        Me.btnTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimeout.Location = New System.Drawing.Point(216, 127)
        Me.btnTimeout.Name = "btnTimeout"
        Me.btnTimeout.Size = New System.Drawing.Size(149, 37)
        Me.btnTimeout.TabIndex = 74
        Me.btnTimeout.TabStop = False
        Me.btnTimeout.Text = "Timeout"
        Me.btnTimeout.UseVisualStyleBackColor = True
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(216, 174)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(56, 33)
        Me.lblTimeout.TabIndex = 114
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.Visible = False
        '
        'btnShowScorePhrase
        '
        Me.btnShowScorePhrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowScorePhrase.Location = New System.Drawing.Point(512, 434)
        Me.btnShowScorePhrase.Name = "btnShowScorePhrase"
        Me.btnShowScorePhrase.Size = New System.Drawing.Size(180, 37)
        Me.btnShowScorePhrase.TabIndex = 115
        Me.btnShowScorePhrase.TabStop = False
        Me.btnShowScorePhrase.Text = "Show Score Phrase"
        Me.btnShowScorePhrase.UseVisualStyleBackColor = True
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.btnShowScorePhrase)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.btnTimeout)
        Me.Controls.Add(Me.btnBuzzer)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.lednCourt1Team1)
        Me.Controls.Add(Me.lednCourt2Team1)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.lednCourt2Team2)
        Me.Controls.Add(Me.lednCourt1Team2)
        Me.Controls.Add(Me.btnClockSwitch)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnNewGame)
        Me.Controls.Add(Me.btnPeriodMinus1)
        Me.Controls.Add(Me.btnPeriodPlus1)
        Me.Controls.Add(Me.btnCourt2Team1Minus1)
        Me.Controls.Add(Me.btnCourt2Team1Plus1)
        Me.Controls.Add(Me.btnCourt2Team2Minus1)
        Me.Controls.Add(Me.btnCourt2Team2Plus1)
        Me.Controls.Add(Me.btnCourt1Team2Minus1)
        Me.Controls.Add(Me.btnCourt1Team2Plus1)
        Me.Controls.Add(Me.btnCourt1Team1Minus1)
        Me.Controls.Add(Me.btnCourt1Team1Plus1)
        Me.Controls.Add(Me.btnPeriodSet)
        Me.Controls.Add(Me.tsPeriodTime)
        Me.Controls.Add(Me.btnPeriodReset)
        Me.Controls.Add(Me.btnPeriodStartStop)
        Me.Controls.Add(Me.lblPossCourt2Team2)
        Me.Controls.Add(Me.lblPossCourt2Team1)
        Me.Controls.Add(Me.picScoreboard)
        Me.Controls.Add(Me.lblCourt2Team1)
        Me.Controls.Add(Me.lblCourt1Team1)
        Me.Controls.Add(Me.lblCourt2Team2)
        Me.Controls.Add(Me.lblCourt1Team2)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.lblPossCourt2)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.lblCourt2)
        Me.Controls.Add(Me.lblPossCourt1Team2)
        Me.Controls.Add(Me.lblPossCourt1Team1)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblPossCourt1)
        Me.Controls.Add(Me.lblCourt1)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmController"
        Me.Text = "Control Screen - Basketball Scoreboard Dual"
        CType(Me.picScoreboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPossCourt2Team2 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt2Team1 As System.Windows.Forms.Label
    Friend WithEvents picScoreboard As System.Windows.Forms.PictureBox
    Friend WithEvents lblCourt2Team1 As System.Windows.Forms.Label
    Friend WithEvents lblCourt1Team1 As System.Windows.Forms.Label
    Friend WithEvents lblCourt2Team2 As System.Windows.Forms.Label
    Friend WithEvents lblCourt1Team2 As System.Windows.Forms.Label
    Friend WithEvents tmrReg As System.Windows.Forms.Timer
    Friend WithEvents lednCourt1Team1 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednCourt2Team1 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednPeriod As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPeriodTime As GALRARIX.LED.LEDTime
    Friend WithEvents MyHighlight As GALRARIX.Common.Highlight
    Friend WithEvents tmrClocks As System.Windows.Forms.Timer
    Friend WithEvents lblPossCourt2 As System.Windows.Forms.Label
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents lblCourt2 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt1Team2 As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt1Team1 As System.Windows.Forms.Label
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblPossCourt1 As System.Windows.Forms.Label
    Friend WithEvents lblCourt1 As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents lednCourt2Team2 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednCourt1Team2 As GALRARIX.LED.LEDNumber
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpInner As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents btnPeriodStartStop As System.Windows.Forms.Button
    Friend WithEvents btnPeriodReset As System.Windows.Forms.Button
    Friend WithEvents tsPeriodTime As GALRARIX.Options.TimeSelect
    Friend WithEvents btnPeriodSet As System.Windows.Forms.Button
    Friend WithEvents btnCourt1Team1Plus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt1Team1Minus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt1Team2Minus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt1Team2Plus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt2Team2Minus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt2Team2Plus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt2Team1Minus1 As System.Windows.Forms.Button
    Friend WithEvents btnCourt2Team1Plus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnNewGame As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnClockSwitch As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnBuzzer As System.Windows.Forms.Button
    Friend WithEvents btnTimeout As System.Windows.Forms.Button
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents btnShowScorePhrase As System.Windows.Forms.Button
End Class
