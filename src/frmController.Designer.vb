<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.picScoreboard = New System.Windows.Forms.PictureBox
        Me.lblShotClock = New System.Windows.Forms.Label
        Me.lblTolHome = New System.Windows.Forms.Label
        Me.lblTolVisitor = New System.Windows.Forms.Label
        Me.lednTolV = New MD.LED.LEDNumber
        Me.lednTolH = New MD.LED.LEDNumber
        Me.lednPeriod = New MD.LED.LEDNumber
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label
        Me.tmrReg = New System.Windows.Forms.Timer(Me.components)
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblTeamNameHome = New System.Windows.Forms.Label
        Me.lblCreatedBy = New System.Windows.Forms.Label
        Me.tmrClocks = New System.Windows.Forms.Timer(Me.components)
        Me.lednScoreVisitor = New MD.LED.LEDNumber
        Me.lednScoreHome = New MD.LED.LEDNumber
        Me.ledtPeriodTime = New MD.LED.LEDTime
        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.tsPeriodTime = New MD.Options.TimeSelect
        Me.MyHighlight = New MD.Common.Highlight
        Me.btnScoreHomePlus1 = New System.Windows.Forms.Button
        Me.btnScoreVisitorPlus1 = New System.Windows.Forms.Button
        Me.btnShotClockReset = New System.Windows.Forms.Button
        Me.btnPeriodPlus1 = New System.Windows.Forms.Button
        Me.btnPeriodMinus1 = New System.Windows.Forms.Button
        Me.tsShotClock = New MD.Options.TimeSelect
        Me.btnShotClockSet = New System.Windows.Forms.Button
        Me.btnTolHMinus1 = New System.Windows.Forms.Button
        Me.btnTolVMinus1 = New System.Windows.Forms.Button
        Me.btnPeriodStartStop = New System.Windows.Forms.Button
        Me.btnPeriodReset = New System.Windows.Forms.Button
        Me.btnPeriodSet = New System.Windows.Forms.Button
        Me.btnNewGame = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnShotClockStartStop = New System.Windows.Forms.Button
        Me.btnGameClock = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnOptions = New System.Windows.Forms.Button
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.btnScoreHomeMinus1 = New System.Windows.Forms.Button
        Me.btnScoreVisitorMinus1 = New System.Windows.Forms.Button
        Me.btnTolHPlus1 = New System.Windows.Forms.Button
        Me.btnTolVPlus1 = New System.Windows.Forms.Button
        Me.btnBuzzer = New System.Windows.Forms.Button
        Me.btnTimeOut2 = New System.Windows.Forms.Button
        Me.btnTimeOut = New System.Windows.Forms.Button
        Me.lednShotClock = New MD.LED.LEDNumber
        Me.btnShotClockReset2 = New System.Windows.Forms.Button
        CType(Me.picScoreboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picScoreboard
        '
        Me.picScoreboard.Location = New System.Drawing.Point(507, 169)
        Me.picScoreboard.Name = "picScoreboard"
        Me.picScoreboard.Size = New System.Drawing.Size(80, 86)
        Me.picScoreboard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboard.TabIndex = 62
        Me.picScoreboard.TabStop = False
        '
        'lblShotClock
        '
        Me.lblShotClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShotClock.ForeColor = System.Drawing.Color.White
        Me.lblShotClock.Location = New System.Drawing.Point(295, 128)
        Me.lblShotClock.Name = "lblShotClock"
        Me.lblShotClock.Size = New System.Drawing.Size(155, 37)
        Me.lblShotClock.TabIndex = 57
        Me.lblShotClock.Text = "Shot Time"
        Me.lblShotClock.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblShotClock.UseMnemonic = False
        '
        'lblTolHome
        '
        Me.lblTolHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTolHome.ForeColor = System.Drawing.Color.White
        Me.lblTolHome.Location = New System.Drawing.Point(36, 355)
        Me.lblTolHome.Name = "lblTolHome"
        Me.lblTolHome.Size = New System.Drawing.Size(188, 37)
        Me.lblTolHome.TabIndex = 56
        Me.lblTolHome.Text = "T.O.L."
        Me.lblTolHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblTolHome.UseMnemonic = False
        '
        'lblTolVisitor
        '
        Me.lblTolVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTolVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTolVisitor.Location = New System.Drawing.Point(728, 355)
        Me.lblTolVisitor.Name = "lblTolVisitor"
        Me.lblTolVisitor.Size = New System.Drawing.Size(188, 37)
        Me.lblTolVisitor.TabIndex = 55
        Me.lblTolVisitor.Text = "T.O.L."
        Me.lblTolVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblTolVisitor.UseMnemonic = False
        '
        'lednTolV
        '
        Me.lednTolV.BackColor = System.Drawing.Color.Black
        Me.lednTolV.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednTolV.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednTolV.FontSize = 100
        Me.lednTolV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednTolV.Location = New System.Drawing.Point(789, 400)
        Me.lednTolV.MaxValue = CType(9, Long)
        Me.lednTolV.Name = "lednTolV"
        Me.lednTolV.PaddingHoriz = 5
        Me.lednTolV.PaddingVertical = 5
        Me.lednTolV.Size = New System.Drawing.Size(66, 110)
        Me.lednTolV.Spacing = 10
        Me.lednTolV.TabIndex = 6
        Me.lednTolV.Text = "0"
        '
        'lednTolH
        '
        Me.lednTolH.BackColor = System.Drawing.Color.Black
        Me.lednTolH.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednTolH.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednTolH.FontSize = 100
        Me.lednTolH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednTolH.Location = New System.Drawing.Point(97, 400)
        Me.lednTolH.MaxValue = CType(9, Long)
        Me.lednTolH.Name = "lednTolH"
        Me.lednTolH.PaddingHoriz = 5
        Me.lednTolH.PaddingVertical = 5
        Me.lednTolH.Size = New System.Drawing.Size(66, 110)
        Me.lednTolH.Spacing = 10
        Me.lednTolH.TabIndex = 4
        Me.lednTolH.Text = "0"
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednPeriod.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPeriod.FontSize = 75
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(593, 169)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 5
        Me.lednPeriod.PaddingVertical = 5
        Me.lednPeriod.Size = New System.Drawing.Size(52, 85)
        Me.lednPeriod.Spacing = 10
        Me.lednPeriod.TabIndex = 2
        Me.lednPeriod.Text = "9"
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(559, 128)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(120, 37)
        Me.lblPeriod.TabIndex = 40
        Me.lblPeriod.Text = "Periodg"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPeriod.UseMnemonic = False
        '
        'picTeamLogoVisitor
        '
        Me.picTeamLogoVisitor.Location = New System.Drawing.Point(725, 223)
        Me.picTeamLogoVisitor.Name = "picTeamLogoVisitor"
        Me.picTeamLogoVisitor.Size = New System.Drawing.Size(205, 126)
        Me.picTeamLogoVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoVisitor.TabIndex = 47
        Me.picTeamLogoVisitor.TabStop = False
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!)
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(664, 22)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(266, 45)
        Me.lblTeamNameVisitor.TabIndex = 46
        Me.lblTeamNameVisitor.Text = "Team 1 Kicks g"
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblTeamNameVisitor.UseMnemonic = False
        '
        'tmrReg
        '
        Me.tmrReg.Interval = 240000
        '
        'picTeamLogoHome
        '
        Me.picTeamLogoHome.Location = New System.Drawing.Point(23, 223)
        Me.picTeamLogoHome.Name = "picTeamLogoHome"
        Me.picTeamLogoHome.Size = New System.Drawing.Size(205, 126)
        Me.picTeamLogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoHome.TabIndex = 43
        Me.picTeamLogoHome.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(296, 21)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(360, 102)
        Me.lblTitle.TabIndex = 42
        Me.lblTitle.Text = "Lakeviewg Stadium Plexg"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.UseMnemonic = False
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!)
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(22, 22)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(268, 45)
        Me.lblTeamNameHome.TabIndex = 39
        Me.lblTeamNameHome.Text = "Team 1 Kicks g"
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblTeamNameHome.UseMnemonic = False
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(372, 289)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(206, 20)
        Me.lblCreatedBy.TabIndex = 38
        Me.lblCreatedBy.Text = "www.vendorsite.example"
        '
        'tmrClocks
        '
        Me.tmrClocks.Enabled = True
        Me.tmrClocks.Interval = 50
        '
        'lednScoreVisitor
        '
        Me.lednScoreVisitor.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitor.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreVisitor.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednScoreVisitor.FontSize = 110
        Me.lednScoreVisitor.ForeColor = System.Drawing.Color.Red
        Me.lednScoreVisitor.Location = New System.Drawing.Point(732, 74)
        Me.lednScoreVisitor.MaxValue = CType(199, Long)
        Me.lednScoreVisitor.Name = "lednScoreVisitor"
        Me.lednScoreVisitor.PaddingHoriz = 10
        Me.lednScoreVisitor.PaddingVertical = 10
        Me.lednScoreVisitor.Size = New System.Drawing.Size(191, 130)
        Me.lednScoreVisitor.Spacing = 18
        Me.lednScoreVisitor.TabIndex = 3
        Me.lednScoreVisitor.Text = "199"
        '
        'lednScoreHome
        '
        Me.lednScoreHome.BackColor = System.Drawing.Color.Black
        Me.lednScoreHome.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreHome.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednScoreHome.FontSize = 110
        Me.lednScoreHome.ForeColor = System.Drawing.Color.Red
        Me.lednScoreHome.Location = New System.Drawing.Point(34, 74)
        Me.lednScoreHome.MaxValue = CType(199, Long)
        Me.lednScoreHome.Name = "lednScoreHome"
        Me.lednScoreHome.PaddingHoriz = 10
        Me.lednScoreHome.PaddingVertical = 10
        Me.lednScoreHome.Size = New System.Drawing.Size(191, 130)
        Me.lednScoreHome.Spacing = 18
        Me.lednScoreHome.TabIndex = 1
        Me.lednScoreHome.Text = "199"
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPeriodTime.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPeriodTime.FontSize = 90
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ledtPeriodTime.Location = New System.Drawing.Point(335, 316)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 8
        Me.ledtPeriodTime.PaddingSeparator = 10
        Me.ledtPeriodTime.PaddingVertical = 8
        Me.ledtPeriodTime.Parts = New Long() {CType(99, Long), CType(99, Long)}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(282, 106)
        Me.ledtPeriodTime.Spacing = 18
        Me.ledtPeriodTime.TabIndex = 0
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(10, 10)
        Me.shpOuter.Name = "shpOuter"
        Me.shpOuter.SelectionColor = System.Drawing.Color.Transparent
        Me.shpOuter.Size = New System.Drawing.Size(931, 512)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpOuter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 64
        Me.ShapeContainer1.TabStop = False
        '
        'tsPeriodTime
        '
        Me.tsPeriodTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodTime.BoxWidthHours = CType(40, Long)
        Me.tsPeriodTime.BoxWidthMinutes = CType(40, Long)
        Me.tsPeriodTime.BoxWidthSeconds = CType(50, Long)
        Me.tsPeriodTime.ForeColor = System.Drawing.Color.White
        Me.tsPeriodTime.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsPeriodTime.LabelWidth = CType(90, Long)
        Me.tsPeriodTime.Location = New System.Drawing.Point(360, 428)
        Me.tsPeriodTime.MaxHours = CType(0, Long)
        Me.tsPeriodTime.MaxMinutes = CType(99, Long)
        Me.tsPeriodTime.MaxSeconds = New Decimal(New Integer() {599, 0, 0, 65536})
        Me.tsPeriodTime.Name = "tsPeriodTime"
        Me.tsPeriodTime.SecondsDecimals = 1
        Me.tsPeriodTime.Size = New System.Drawing.Size(190, 20)
        Me.tsPeriodTime.TabIndex = 70
        Me.tsPeriodTime.TabStop = False
        Me.tsPeriodTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodTime.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodTime.TimeLabel = "Period Time:"
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(250, 411)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(36, 39)
        Me.MyHighlight.TabIndex = 48
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        Me.MyHighlight.ThicknessProportion = 1.0!
        '
        'btnScoreHomePlus1
        '
        Me.btnScoreHomePlus1.BackColor = System.Drawing.Color.Transparent
        Me.btnScoreHomePlus1.Location = New System.Drawing.Point(231, 74)
        Me.btnScoreHomePlus1.Name = "btnScoreHomePlus1"
        Me.btnScoreHomePlus1.Size = New System.Drawing.Size(45, 35)
        Me.btnScoreHomePlus1.TabIndex = 72
        Me.btnScoreHomePlus1.TabStop = False
        Me.btnScoreHomePlus1.Text = "+ 1"
        Me.btnScoreHomePlus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorPlus1
        '
        Me.btnScoreVisitorPlus1.BackColor = System.Drawing.Color.Transparent
        Me.btnScoreVisitorPlus1.Location = New System.Drawing.Point(681, 74)
        Me.btnScoreVisitorPlus1.Name = "btnScoreVisitorPlus1"
        Me.btnScoreVisitorPlus1.Size = New System.Drawing.Size(45, 35)
        Me.btnScoreVisitorPlus1.TabIndex = 75
        Me.btnScoreVisitorPlus1.TabStop = False
        Me.btnScoreVisitorPlus1.Text = "+ 1"
        Me.btnScoreVisitorPlus1.UseVisualStyleBackColor = True
        '
        'btnShotClockReset
        '
        Me.btnShotClockReset.BackColor = System.Drawing.Color.Transparent
        Me.btnShotClockReset.Location = New System.Drawing.Point(432, 169)
        Me.btnShotClockReset.Name = "btnShotClockReset"
        Me.btnShotClockReset.Size = New System.Drawing.Size(69, 40)
        Me.btnShotClockReset.TabIndex = 78
        Me.btnShotClockReset.TabStop = False
        Me.btnShotClockReset.Text = "Reset 1"
        Me.btnShotClockReset.UseVisualStyleBackColor = True
        '
        'btnPeriodPlus1
        '
        Me.btnPeriodPlus1.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodPlus1.Location = New System.Drawing.Point(651, 169)
        Me.btnPeriodPlus1.Name = "btnPeriodPlus1"
        Me.btnPeriodPlus1.Size = New System.Drawing.Size(45, 40)
        Me.btnPeriodPlus1.TabIndex = 79
        Me.btnPeriodPlus1.TabStop = False
        Me.btnPeriodPlus1.Text = "+ 1"
        Me.btnPeriodPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodMinus1
        '
        Me.btnPeriodMinus1.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodMinus1.Location = New System.Drawing.Point(652, 214)
        Me.btnPeriodMinus1.Name = "btnPeriodMinus1"
        Me.btnPeriodMinus1.Size = New System.Drawing.Size(45, 40)
        Me.btnPeriodMinus1.TabIndex = 80
        Me.btnPeriodMinus1.TabStop = False
        Me.btnPeriodMinus1.Text = "- 1"
        Me.btnPeriodMinus1.UseVisualStyleBackColor = True
        '
        'tsShotClock
        '
        Me.tsShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsShotClock.BackColor = System.Drawing.Color.Transparent
        Me.tsShotClock.BoxWidthHours = CType(40, Long)
        Me.tsShotClock.BoxWidthMinutes = CType(40, Long)
        Me.tsShotClock.BoxWidthSeconds = CType(40, Long)
        Me.tsShotClock.ForeColor = System.Drawing.Color.White
        Me.tsShotClock.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsShotClock.LabelWidth = CType(125, Long)
        Me.tsShotClock.Location = New System.Drawing.Point(261, 259)
        Me.tsShotClock.MaxHours = CType(0, Long)
        Me.tsShotClock.MaxMinutes = CType(0, Long)
        Me.tsShotClock.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsShotClock.Name = "tsShotClock"
        Me.tsShotClock.SecondsDecimals = 0
        Me.tsShotClock.Size = New System.Drawing.Size(165, 20)
        Me.tsShotClock.TabIndex = 81
        Me.tsShotClock.TabStop = False
        Me.tsShotClock.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsShotClock.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsShotClock.TimeLabel = "Shot Clock Time:"
        '
        'btnShotClockSet
        '
        Me.btnShotClockSet.BackColor = System.Drawing.Color.Transparent
        Me.btnShotClockSet.Location = New System.Drawing.Point(432, 258)
        Me.btnShotClockSet.Name = "btnShotClockSet"
        Me.btnShotClockSet.Size = New System.Drawing.Size(53, 23)
        Me.btnShotClockSet.TabIndex = 82
        Me.btnShotClockSet.TabStop = False
        Me.btnShotClockSet.Text = "Set"
        Me.btnShotClockSet.UseVisualStyleBackColor = True
        '
        'btnTolHMinus1
        '
        Me.btnTolHMinus1.BackColor = System.Drawing.Color.Transparent
        Me.btnTolHMinus1.Location = New System.Drawing.Point(169, 475)
        Me.btnTolHMinus1.Name = "btnTolHMinus1"
        Me.btnTolHMinus1.Size = New System.Drawing.Size(45, 35)
        Me.btnTolHMinus1.TabIndex = 85
        Me.btnTolHMinus1.TabStop = False
        Me.btnTolHMinus1.Text = "- 1"
        Me.btnTolHMinus1.UseVisualStyleBackColor = True
        '
        'btnTolVMinus1
        '
        Me.btnTolVMinus1.BackColor = System.Drawing.Color.Transparent
        Me.btnTolVMinus1.Location = New System.Drawing.Point(738, 475)
        Me.btnTolVMinus1.Name = "btnTolVMinus1"
        Me.btnTolVMinus1.Size = New System.Drawing.Size(45, 35)
        Me.btnTolVMinus1.TabIndex = 86
        Me.btnTolVMinus1.TabStop = False
        Me.btnTolVMinus1.Text = "- 1"
        Me.btnTolVMinus1.UseVisualStyleBackColor = True
        '
        'btnPeriodStartStop
        '
        Me.btnPeriodStartStop.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodStartStop.Location = New System.Drawing.Point(623, 316)
        Me.btnPeriodStartStop.Name = "btnPeriodStartStop"
        Me.btnPeriodStartStop.Size = New System.Drawing.Size(95, 37)
        Me.btnPeriodStartStop.TabIndex = 87
        Me.btnPeriodStartStop.TabStop = False
        Me.btnPeriodStartStop.Text = "Start / Stop"
        Me.btnPeriodStartStop.UseVisualStyleBackColor = True
        '
        'btnPeriodReset
        '
        Me.btnPeriodReset.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodReset.Location = New System.Drawing.Point(623, 359)
        Me.btnPeriodReset.Name = "btnPeriodReset"
        Me.btnPeriodReset.Size = New System.Drawing.Size(95, 35)
        Me.btnPeriodReset.TabIndex = 88
        Me.btnPeriodReset.TabStop = False
        Me.btnPeriodReset.Text = "Reset"
        Me.btnPeriodReset.UseVisualStyleBackColor = True
        '
        'btnPeriodSet
        '
        Me.btnPeriodSet.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriodSet.Location = New System.Drawing.Point(551, 427)
        Me.btnPeriodSet.Name = "btnPeriodSet"
        Me.btnPeriodSet.Size = New System.Drawing.Size(66, 23)
        Me.btnPeriodSet.TabIndex = 89
        Me.btnPeriodSet.TabStop = False
        Me.btnPeriodSet.Text = "Set"
        Me.btnPeriodSet.UseVisualStyleBackColor = True
        '
        'btnNewGame
        '
        Me.btnNewGame.BackColor = System.Drawing.Color.Transparent
        Me.btnNewGame.Location = New System.Drawing.Point(434, 482)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(84, 35)
        Me.btnNewGame.TabIndex = 90
        Me.btnNewGame.TabStop = False
        Me.btnNewGame.Text = "New Game"
        Me.btnNewGame.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Location = New System.Drawing.Point(618, 482)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(84, 35)
        Me.btnExit.TabIndex = 91
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnShotClockStartStop
        '
        Me.btnShotClockStartStop.BackColor = System.Drawing.Color.Transparent
        Me.btnShotClockStartStop.Enabled = False
        Me.btnShotClockStartStop.Location = New System.Drawing.Point(256, 169)
        Me.btnShotClockStartStop.Name = "btnShotClockStartStop"
        Me.btnShotClockStartStop.Size = New System.Drawing.Size(57, 85)
        Me.btnShotClockStartStop.TabIndex = 92
        Me.btnShotClockStartStop.TabStop = False
        Me.btnShotClockStartStop.Text = "Start / Stop"
        Me.btnShotClockStartStop.UseVisualStyleBackColor = True
        '
        'btnGameClock
        '
        Me.btnGameClock.BackColor = System.Drawing.Color.Transparent
        Me.btnGameClock.Location = New System.Drawing.Point(623, 397)
        Me.btnGameClock.Name = "btnGameClock"
        Me.btnGameClock.Size = New System.Drawing.Size(95, 34)
        Me.btnGameClock.TabIndex = 93
        Me.btnGameClock.TabStop = False
        Me.btnGameClock.Text = "Game / Clock"
        Me.btnGameClock.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(250, 482)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(84, 35)
        Me.btnHelp.TabIndex = 94
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnOptions.Location = New System.Drawing.Point(342, 482)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(84, 35)
        Me.btnOptions.TabIndex = 95
        Me.btnOptions.TabStop = False
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(299, 400)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(30, 20)
        Me.lblTimeout.TabIndex = 116
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.UseMnemonic = False
        Me.lblTimeout.Visible = False
        '
        'btnScoreHomeMinus1
        '
        Me.btnScoreHomeMinus1.BackColor = System.Drawing.Color.Transparent
        Me.btnScoreHomeMinus1.Location = New System.Drawing.Point(231, 115)
        Me.btnScoreHomeMinus1.Name = "btnScoreHomeMinus1"
        Me.btnScoreHomeMinus1.Size = New System.Drawing.Size(45, 35)
        Me.btnScoreHomeMinus1.TabIndex = 117
        Me.btnScoreHomeMinus1.TabStop = False
        Me.btnScoreHomeMinus1.Text = "- 1"
        Me.btnScoreHomeMinus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorMinus1
        '
        Me.btnScoreVisitorMinus1.BackColor = System.Drawing.Color.Transparent
        Me.btnScoreVisitorMinus1.Location = New System.Drawing.Point(681, 115)
        Me.btnScoreVisitorMinus1.Name = "btnScoreVisitorMinus1"
        Me.btnScoreVisitorMinus1.Size = New System.Drawing.Size(45, 35)
        Me.btnScoreVisitorMinus1.TabIndex = 118
        Me.btnScoreVisitorMinus1.TabStop = False
        Me.btnScoreVisitorMinus1.Text = "- 1"
        Me.btnScoreVisitorMinus1.UseVisualStyleBackColor = True
        '
        'btnTolHPlus1
        '
        Me.btnTolHPlus1.BackColor = System.Drawing.Color.Transparent
        Me.btnTolHPlus1.Location = New System.Drawing.Point(169, 434)
        Me.btnTolHPlus1.Name = "btnTolHPlus1"
        Me.btnTolHPlus1.Size = New System.Drawing.Size(45, 35)
        Me.btnTolHPlus1.TabIndex = 119
        Me.btnTolHPlus1.TabStop = False
        Me.btnTolHPlus1.Text = "+ 1"
        Me.btnTolHPlus1.UseVisualStyleBackColor = True
        '
        'btnTolVPlus1
        '
        Me.btnTolVPlus1.BackColor = System.Drawing.Color.Transparent
        Me.btnTolVPlus1.Location = New System.Drawing.Point(738, 434)
        Me.btnTolVPlus1.Name = "btnTolVPlus1"
        Me.btnTolVPlus1.Size = New System.Drawing.Size(45, 35)
        Me.btnTolVPlus1.TabIndex = 120
        Me.btnTolVPlus1.TabStop = False
        Me.btnTolVPlus1.Text = "+ 1"
        Me.btnTolVPlus1.UseVisualStyleBackColor = True
        '
        'btnBuzzer
        '
        Me.btnBuzzer.Location = New System.Drawing.Point(526, 482)
        Me.btnBuzzer.Name = "btnBuzzer"
        Me.btnBuzzer.Size = New System.Drawing.Size(84, 35)
        Me.btnBuzzer.TabIndex = 121
        Me.btnBuzzer.TabStop = False
        Me.btnBuzzer.Text = "Buzzer"
        Me.btnBuzzer.UseVisualStyleBackColor = True
        '
        'btnTimeOut2
        '
        Me.btnTimeOut2.BackColor = System.Drawing.Color.Transparent
        Me.btnTimeOut2.Location = New System.Drawing.Point(234, 358)
        Me.btnTimeOut2.Name = "btnTimeOut2"
        Me.btnTimeOut2.Size = New System.Drawing.Size(95, 37)
        Me.btnTimeOut2.TabIndex = 123
        Me.btnTimeOut2.TabStop = False
        Me.btnTimeOut2.Text = "Timeout 2"
        Me.btnTimeOut2.UseVisualStyleBackColor = True
        '
        'btnTimeOut
        '
        Me.btnTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.btnTimeOut.Location = New System.Drawing.Point(234, 315)
        Me.btnTimeOut.Name = "btnTimeOut"
        Me.btnTimeOut.Size = New System.Drawing.Size(95, 37)
        Me.btnTimeOut.TabIndex = 122
        Me.btnTimeOut.TabStop = False
        Me.btnTimeOut.Text = "Timeout 1"
        Me.btnTimeOut.UseVisualStyleBackColor = True
        '
        'lednShotClock
        '
        Me.lednShotClock.BackColor = System.Drawing.Color.Black
        Me.lednShotClock.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednShotClock.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednShotClock.FontSize = 75
        Me.lednShotClock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednShotClock.Location = New System.Drawing.Point(318, 169)
        Me.lednShotClock.MaxValue = CType(99, Long)
        Me.lednShotClock.Name = "lednShotClock"
        Me.lednShotClock.PaddingHoriz = 5
        Me.lednShotClock.PaddingVertical = 5
        Me.lednShotClock.Size = New System.Drawing.Size(108, 85)
        Me.lednShotClock.Spacing = 14
        Me.lednShotClock.TabIndex = 5
        Me.lednShotClock.Text = "99"
        '
        'btnShotClockReset2
        '
        Me.btnShotClockReset2.BackColor = System.Drawing.Color.Transparent
        Me.btnShotClockReset2.Location = New System.Drawing.Point(432, 214)
        Me.btnShotClockReset2.Name = "btnShotClockReset2"
        Me.btnShotClockReset2.Size = New System.Drawing.Size(69, 40)
        Me.btnShotClockReset2.TabIndex = 124
        Me.btnShotClockReset2.TabStop = False
        Me.btnShotClockReset2.Text = "Reset 2"
        Me.btnShotClockReset2.UseVisualStyleBackColor = True
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.btnShotClockReset2)
        Me.Controls.Add(Me.btnTimeOut2)
        Me.Controls.Add(Me.btnTimeOut)
        Me.Controls.Add(Me.btnBuzzer)
        Me.Controls.Add(Me.btnTolVPlus1)
        Me.Controls.Add(Me.btnTolHPlus1)
        Me.Controls.Add(Me.btnScoreVisitorMinus1)
        Me.Controls.Add(Me.btnScoreHomeMinus1)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnGameClock)
        Me.Controls.Add(Me.btnShotClockStartStop)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnNewGame)
        Me.Controls.Add(Me.btnPeriodSet)
        Me.Controls.Add(Me.btnPeriodReset)
        Me.Controls.Add(Me.btnPeriodStartStop)
        Me.Controls.Add(Me.btnTolVMinus1)
        Me.Controls.Add(Me.btnTolHMinus1)
        Me.Controls.Add(Me.btnShotClockSet)
        Me.Controls.Add(Me.tsShotClock)
        Me.Controls.Add(Me.btnPeriodMinus1)
        Me.Controls.Add(Me.btnPeriodPlus1)
        Me.Controls.Add(Me.btnShotClockReset)
        Me.Controls.Add(Me.btnScoreVisitorPlus1)
        Me.Controls.Add(Me.btnScoreHomePlus1)
        Me.Controls.Add(Me.lednShotClock)
        Me.Controls.Add(Me.picScoreboard)
        Me.Controls.Add(Me.lblShotClock)
        Me.Controls.Add(Me.lblTolHome)
        Me.Controls.Add(Me.lblTolVisitor)
        Me.Controls.Add(Me.lednTolV)
        Me.Controls.Add(Me.lednTolH)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.lednScoreVisitor)
        Me.Controls.Add(Me.lednScoreHome)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.tsPeriodTime)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmController"
        Me.Text = "Control Screen - Water Polo Scoreboard Pro"
        CType(Me.picScoreboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picScoreboard As System.Windows.Forms.PictureBox
    Friend WithEvents lblShotClock As System.Windows.Forms.Label
    Friend WithEvents lblTolHome As System.Windows.Forms.Label
    Friend WithEvents lblTolVisitor As System.Windows.Forms.Label
    Friend WithEvents lednTolV As MD.LED.LEDNumber
    Friend WithEvents lednTolH As MD.LED.LEDNumber
    Friend WithEvents lednPeriod As MD.LED.LEDNumber
    Friend WithEvents MyHighlight As MD.Common.Highlight
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents tmrReg As System.Windows.Forms.Timer
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents tmrClocks As System.Windows.Forms.Timer
    Friend WithEvents lednScoreVisitor As MD.LED.LEDNumber
    Friend WithEvents lednScoreHome As MD.LED.LEDNumber
    Friend WithEvents ledtPeriodTime As MD.LED.LEDTime
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents tsPeriodTime As MD.Options.TimeSelect
    Friend WithEvents btnScoreHomePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnShotClockReset As System.Windows.Forms.Button
    Friend WithEvents btnPeriodPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodMinus1 As System.Windows.Forms.Button
    Friend WithEvents tsShotClock As MD.Options.TimeSelect
    Friend WithEvents btnShotClockSet As System.Windows.Forms.Button
    Friend WithEvents btnTolHMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnTolVMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodStartStop As System.Windows.Forms.Button
    Friend WithEvents btnPeriodReset As System.Windows.Forms.Button
    Friend WithEvents btnPeriodSet As System.Windows.Forms.Button
    Friend WithEvents btnNewGame As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnShotClockStartStop As System.Windows.Forms.Button
    Friend WithEvents btnGameClock As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents btnScoreHomeMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnTolHPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnTolVPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnBuzzer As System.Windows.Forms.Button
    Friend WithEvents btnTimeOut2 As System.Windows.Forms.Button
    Friend WithEvents btnTimeOut As System.Windows.Forms.Button
    Friend WithEvents lednShotClock As MD.LED.LEDNumber
    Friend WithEvents btnShotClockReset2 As System.Windows.Forms.Button
End Class
