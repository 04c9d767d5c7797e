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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ksResetShotClock2 = New MD.Options.KeySelect()
        Me.ksTimeOut2 = New MD.Options.KeySelect()
        Me.ksTimeOut = New MD.Options.KeySelect()
        Me.btnPrintForm = New System.Windows.Forms.Button()
        Me.ksClearValue = New MD.Options.KeySelect()
        Me.ksStartStopShotClock = New MD.Options.KeySelect()
        Me.ksVisitorTOLMinus1 = New MD.Options.KeySelect()
        Me.ksHomeTOLMinus1 = New MD.Options.KeySelect()
        Me.ksResetShotClock = New MD.Options.KeySelect()
        Me.ksVisitorScorePlus1 = New MD.Options.KeySelect()
        Me.ksNewGame = New MD.Options.KeySelect()
        Me.ksPeriodPlus1 = New MD.Options.KeySelect()
        Me.ksHomeScorePlus1 = New MD.Options.KeySelect()
        Me.btnResetKeys = New System.Windows.Forms.Button()
        Me.ksBuzzer = New MD.Options.KeySelect()
        Me.ksGameClockSwitch = New MD.Options.KeySelect()
        Me.ksResetClock = New MD.Options.KeySelect()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ksStartStopClock = New MD.Options.KeySelect()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.csShotClockTime = New MD.Options.ColorSelect()
        Me.btnResetColors = New System.Windows.Forms.Button()
        Me.csPeriodTime = New MD.Options.ColorSelect()
        Me.csText = New MD.Options.ColorSelect()
        Me.csScores = New MD.Options.ColorSelect()
        Me.csPeriod = New MD.Options.ColorSelect()
        Me.csNumberBackground = New MD.Options.ColorSelect()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.udSelectedThickness = New System.Windows.Forms.NumericUpDown()
        Me.csSelectedElement = New MD.Options.ColorSelect()
        Me.csFormBackground = New MD.Options.ColorSelect()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.psTeamLogoVisitor = New MD.Options.PictureSelect()
        Me.psTeamLogoHome = New MD.Options.PictureSelect()
        Me.tsTeamNameVisitor = New MD.Options.TextSelect()
        Me.tsTeamNameHome = New MD.Options.TextSelect()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ssEndOfTimeout = New MD.Options.SoundSelect()
        Me.ssShotClockExpiration = New MD.Options.SoundSelect()
        Me.ssEndOfPeriod = New MD.Options.SoundSelect()
        Me.ssBuzzer = New MD.Options.SoundSelect()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.btnResetAllText = New System.Windows.Forms.Button()
        Me.tsPeriodHalf = New MD.Options.TextSelect()
        Me.tsTOL = New MD.Options.TextSelect()
        Me.tsShotClock = New MD.Options.TextSelect()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.tsShotClockLength2 = New MD.Options.TimeSelect()
        Me.chkSaveWindowState = New System.Windows.Forms.CheckBox()
        Me.tsTimeOut2Length = New MD.Options.TimeSelect()
        Me.tsTimeOutLength = New MD.Options.TimeSelect()
        Me.dirClockDirection = New MD.Options.ClockDirectionSelect()
        Me.chkStopPeriodClockUponShotClockExpire = New System.Windows.Forms.CheckBox()
        Me.chkShowShotClockScreen = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.udTOLsPerGame = New System.Windows.Forms.NumericUpDown()
        Me.tsShotClockLength = New MD.Options.TimeSelect()
        Me.psScoreboard = New MD.Options.PictureSelect()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tsPeriodLength = New MD.Options.TimeSelect()
        Me.chkShowControlScreen = New System.Windows.Forms.CheckBox()
        Me.dsDigitType = New MD.Options.DigitTypeSelect()
        Me.tsTitle = New MD.Options.TextSelect()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.udTOLsPerGame, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabControl1.Size = New System.Drawing.Size(614, 449)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ksResetShotClock2)
        Me.TabPage1.Controls.Add(Me.ksTimeOut2)
        Me.TabPage1.Controls.Add(Me.ksTimeOut)
        Me.TabPage1.Controls.Add(Me.btnPrintForm)
        Me.TabPage1.Controls.Add(Me.ksClearValue)
        Me.TabPage1.Controls.Add(Me.ksStartStopShotClock)
        Me.TabPage1.Controls.Add(Me.ksVisitorTOLMinus1)
        Me.TabPage1.Controls.Add(Me.ksHomeTOLMinus1)
        Me.TabPage1.Controls.Add(Me.ksResetShotClock)
        Me.TabPage1.Controls.Add(Me.ksVisitorScorePlus1)
        Me.TabPage1.Controls.Add(Me.ksNewGame)
        Me.TabPage1.Controls.Add(Me.ksPeriodPlus1)
        Me.TabPage1.Controls.Add(Me.ksHomeScorePlus1)
        Me.TabPage1.Controls.Add(Me.btnResetKeys)
        Me.TabPage1.Controls.Add(Me.ksBuzzer)
        Me.TabPage1.Controls.Add(Me.ksGameClockSwitch)
        Me.TabPage1.Controls.Add(Me.ksResetClock)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ksStartStopClock)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(606, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Key Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ksResetShotClock2
        '
        Me.ksResetShotClock2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetShotClock2.BackColor = System.Drawing.Color.Transparent
        Me.ksResetShotClock2.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetShotClock2.BoxWidth = 100
        Me.ksResetShotClock2.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetShotClock2.KeyLabel = "Reset shot clock 2:"
        Me.ksResetShotClock2.KeyName = "Reset Shot Clock 2"
        Me.ksResetShotClock2.LabelWidth = 150
        Me.ksResetShotClock2.Location = New System.Drawing.Point(323, 75)
        Me.ksResetShotClock2.Name = "ksResetShotClock2"
        Me.ksResetShotClock2.RemoveButtonVisible = False
        Me.ksResetShotClock2.Size = New System.Drawing.Size(250, 20)
        Me.ksResetShotClock2.TabIndex = 9
        '
        'ksTimeOut2
        '
        Me.ksTimeOut2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksTimeOut2.BackColor = System.Drawing.Color.Transparent
        Me.ksTimeOut2.BackColorActive = System.Drawing.Color.Yellow
        Me.ksTimeOut2.BoxWidth = 100
        Me.ksTimeOut2.KeyCode = System.Windows.Forms.Keys.None
        Me.ksTimeOut2.KeyLabel = "Timeout 2:"
        Me.ksTimeOut2.KeyName = "Timeout 2"
        Me.ksTimeOut2.LabelWidth = 150
        Me.ksTimeOut2.Location = New System.Drawing.Point(21, 127)
        Me.ksTimeOut2.Name = "ksTimeOut2"
        Me.ksTimeOut2.RemoveButtonVisible = False
        Me.ksTimeOut2.Size = New System.Drawing.Size(250, 20)
        Me.ksTimeOut2.TabIndex = 3
        '
        'ksTimeOut
        '
        Me.ksTimeOut.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.ksTimeOut.BackColorActive = System.Drawing.Color.Yellow
        Me.ksTimeOut.BoxWidth = 100
        Me.ksTimeOut.KeyCode = System.Windows.Forms.Keys.None
        Me.ksTimeOut.KeyLabel = "Timeout 1:"
        Me.ksTimeOut.KeyName = "Timeout 1"
        Me.ksTimeOut.LabelWidth = 150
        Me.ksTimeOut.Location = New System.Drawing.Point(21, 101)
        Me.ksTimeOut.Name = "ksTimeOut"
        Me.ksTimeOut.RemoveButtonVisible = False
        Me.ksTimeOut.Size = New System.Drawing.Size(250, 20)
        Me.ksTimeOut.TabIndex = 2
        '
        'btnPrintForm
        '
        Me.btnPrintForm.Location = New System.Drawing.Point(21, 391)
        Me.btnPrintForm.Name = "btnPrintForm"
        Me.btnPrintForm.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintForm.TabIndex = 16
        Me.btnPrintForm.Text = "Print Keys"
        Me.btnPrintForm.UseVisualStyleBackColor = True
        '
        'ksClearValue
        '
        Me.ksClearValue.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksClearValue.BackColor = System.Drawing.Color.Transparent
        Me.ksClearValue.BackColorActive = System.Drawing.Color.Yellow
        Me.ksClearValue.BoxWidth = 100
        Me.ksClearValue.KeyCode = System.Windows.Forms.Keys.None
        Me.ksClearValue.KeyLabel = "Clear value:"
        Me.ksClearValue.KeyName = "Clear Value"
        Me.ksClearValue.LabelWidth = 150
        Me.ksClearValue.Location = New System.Drawing.Point(323, 153)
        Me.ksClearValue.Name = "ksClearValue"
        Me.ksClearValue.RemoveButtonVisible = False
        Me.ksClearValue.Size = New System.Drawing.Size(250, 20)
        Me.ksClearValue.TabIndex = 12
        '
        'ksStartStopShotClock
        '
        Me.ksStartStopShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopShotClock.BoxWidth = 100
        Me.ksStartStopShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopShotClock.KeyLabel = "Start/stop shot clock:"
        Me.ksStartStopShotClock.KeyName = "Start/Stop Shot Clock"
        Me.ksStartStopShotClock.LabelWidth = 150
        Me.ksStartStopShotClock.Location = New System.Drawing.Point(323, 101)
        Me.ksStartStopShotClock.Name = "ksStartStopShotClock"
        Me.ksStartStopShotClock.RemoveButtonVisible = False
        Me.ksStartStopShotClock.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopShotClock.TabIndex = 10
        '
        'ksVisitorTOLMinus1
        '
        Me.ksVisitorTOLMinus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorTOLMinus1.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorTOLMinus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorTOLMinus1.BoxWidth = 100
        Me.ksVisitorTOLMinus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorTOLMinus1.KeyLabel = "Visitor T.O.L. -1:"
        Me.ksVisitorTOLMinus1.KeyName = "Visitor T.O.L. -1"
        Me.ksVisitorTOLMinus1.LabelWidth = 150
        Me.ksVisitorTOLMinus1.Location = New System.Drawing.Point(323, 234)
        Me.ksVisitorTOLMinus1.Name = "ksVisitorTOLMinus1"
        Me.ksVisitorTOLMinus1.RemoveButtonVisible = False
        Me.ksVisitorTOLMinus1.Size = New System.Drawing.Size(250, 20)
        Me.ksVisitorTOLMinus1.TabIndex = 14
        '
        'ksHomeTOLMinus1
        '
        Me.ksHomeTOLMinus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeTOLMinus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeTOLMinus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeTOLMinus1.BoxWidth = 100
        Me.ksHomeTOLMinus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeTOLMinus1.KeyLabel = "Home T.O.L. -1:"
        Me.ksHomeTOLMinus1.KeyName = "Home T.O.L. -1"
        Me.ksHomeTOLMinus1.LabelWidth = 150
        Me.ksHomeTOLMinus1.Location = New System.Drawing.Point(21, 208)
        Me.ksHomeTOLMinus1.Name = "ksHomeTOLMinus1"
        Me.ksHomeTOLMinus1.RemoveButtonVisible = False
        Me.ksHomeTOLMinus1.Size = New System.Drawing.Size(250, 20)
        Me.ksHomeTOLMinus1.TabIndex = 5
        '
        'ksResetShotClock
        '
        Me.ksResetShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksResetShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetShotClock.BoxWidth = 100
        Me.ksResetShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetShotClock.KeyLabel = "Reset shot clock 1:"
        Me.ksResetShotClock.KeyName = "Reset Shot Clock 1"
        Me.ksResetShotClock.LabelWidth = 150
        Me.ksResetShotClock.Location = New System.Drawing.Point(323, 49)
        Me.ksResetShotClock.Name = "ksResetShotClock"
        Me.ksResetShotClock.RemoveButtonVisible = False
        Me.ksResetShotClock.Size = New System.Drawing.Size(250, 20)
        Me.ksResetShotClock.TabIndex = 8
        '
        'ksVisitorScorePlus1
        '
        Me.ksVisitorScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorScorePlus1.BoxWidth = 100
        Me.ksVisitorScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorScorePlus1.KeyLabel = "Visitor score +1:"
        Me.ksVisitorScorePlus1.KeyName = "Visitor Score +1"
        Me.ksVisitorScorePlus1.LabelWidth = 150
        Me.ksVisitorScorePlus1.Location = New System.Drawing.Point(323, 208)
        Me.ksVisitorScorePlus1.Name = "ksVisitorScorePlus1"
        Me.ksVisitorScorePlus1.RemoveButtonVisible = False
        Me.ksVisitorScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksVisitorScorePlus1.TabIndex = 13
        '
        'ksNewGame
        '
        Me.ksNewGame.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksNewGame.BackColor = System.Drawing.Color.Transparent
        Me.ksNewGame.BackColorActive = System.Drawing.Color.Yellow
        Me.ksNewGame.BoxWidth = 100
        Me.ksNewGame.KeyCode = System.Windows.Forms.Keys.None
        Me.ksNewGame.KeyLabel = "New game:"
        Me.ksNewGame.KeyName = "New Game"
        Me.ksNewGame.LabelWidth = 150
        Me.ksNewGame.Location = New System.Drawing.Point(323, 296)
        Me.ksNewGame.Name = "ksNewGame"
        Me.ksNewGame.RemoveButtonVisible = False
        Me.ksNewGame.Size = New System.Drawing.Size(250, 20)
        Me.ksNewGame.TabIndex = 15
        '
        'ksPeriodPlus1
        '
        Me.ksPeriodPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksPeriodPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksPeriodPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksPeriodPlus1.BoxWidth = 100
        Me.ksPeriodPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksPeriodPlus1.KeyLabel = "Period +1:"
        Me.ksPeriodPlus1.KeyName = "Period +1"
        Me.ksPeriodPlus1.LabelWidth = 150
        Me.ksPeriodPlus1.Location = New System.Drawing.Point(21, 270)
        Me.ksPeriodPlus1.Name = "ksPeriodPlus1"
        Me.ksPeriodPlus1.RemoveButtonVisible = False
        Me.ksPeriodPlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksPeriodPlus1.TabIndex = 6
        '
        'ksHomeScorePlus1
        '
        Me.ksHomeScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeScorePlus1.BoxWidth = 100
        Me.ksHomeScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeScorePlus1.KeyLabel = "Home score +1:"
        Me.ksHomeScorePlus1.KeyName = "Home Score +1"
        Me.ksHomeScorePlus1.LabelWidth = 150
        Me.ksHomeScorePlus1.Location = New System.Drawing.Point(21, 182)
        Me.ksHomeScorePlus1.Name = "ksHomeScorePlus1"
        Me.ksHomeScorePlus1.RemoveButtonVisible = False
        Me.ksHomeScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksHomeScorePlus1.TabIndex = 4
        '
        'btnResetKeys
        '
        Me.btnResetKeys.Location = New System.Drawing.Point(478, 391)
        Me.btnResetKeys.Name = "btnResetKeys"
        Me.btnResetKeys.Size = New System.Drawing.Size(95, 23)
        Me.btnResetKeys.TabIndex = 17
        Me.btnResetKeys.Text = "Reset All Keys"
        Me.btnResetKeys.UseVisualStyleBackColor = True
        '
        'ksBuzzer
        '
        Me.ksBuzzer.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ksBuzzer.BackColorActive = System.Drawing.Color.Yellow
        Me.ksBuzzer.BoxWidth = 100
        Me.ksBuzzer.KeyCode = System.Windows.Forms.Keys.None
        Me.ksBuzzer.KeyLabel = "Buzzer sound:"
        Me.ksBuzzer.KeyName = "Buzzer Sound"
        Me.ksBuzzer.LabelWidth = 150
        Me.ksBuzzer.Location = New System.Drawing.Point(21, 296)
        Me.ksBuzzer.Name = "ksBuzzer"
        Me.ksBuzzer.RemoveButtonVisible = False
        Me.ksBuzzer.Size = New System.Drawing.Size(250, 20)
        Me.ksBuzzer.TabIndex = 7
        '
        'ksGameClockSwitch
        '
        Me.ksGameClockSwitch.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksGameClockSwitch.BackColor = System.Drawing.Color.Transparent
        Me.ksGameClockSwitch.BackColorActive = System.Drawing.Color.Yellow
        Me.ksGameClockSwitch.BoxWidth = 100
        Me.ksGameClockSwitch.KeyCode = System.Windows.Forms.Keys.None
        Me.ksGameClockSwitch.KeyLabel = "Game / clock switch:"
        Me.ksGameClockSwitch.KeyName = "Gane / Clock Switch"
        Me.ksGameClockSwitch.LabelWidth = 150
        Me.ksGameClockSwitch.Location = New System.Drawing.Point(323, 127)
        Me.ksGameClockSwitch.Name = "ksGameClockSwitch"
        Me.ksGameClockSwitch.RemoveButtonVisible = False
        Me.ksGameClockSwitch.Size = New System.Drawing.Size(250, 20)
        Me.ksGameClockSwitch.TabIndex = 11
        '
        'ksResetClock
        '
        Me.ksResetClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetClock.BackColor = System.Drawing.Color.Transparent
        Me.ksResetClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetClock.BoxWidth = 100
        Me.ksResetClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetClock.KeyLabel = "Reset period clock:"
        Me.ksResetClock.KeyName = "Reset Period Clock"
        Me.ksResetClock.LabelWidth = 150
        Me.ksResetClock.Location = New System.Drawing.Point(21, 75)
        Me.ksResetClock.Name = "ksResetClock"
        Me.ksResetClock.RemoveButtonVisible = False
        Me.ksResetClock.Size = New System.Drawing.Size(250, 20)
        Me.ksResetClock.TabIndex = 1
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
        Me.ksStartStopClock.BoxWidth = 100
        Me.ksStartStopClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopClock.KeyLabel = "Start/stop period clock:"
        Me.ksStartStopClock.KeyName = "Start/Stop Period Clock"
        Me.ksStartStopClock.LabelWidth = 150
        Me.ksStartStopClock.Location = New System.Drawing.Point(21, 49)
        Me.ksStartStopClock.Name = "ksStartStopClock"
        Me.ksStartStopClock.RemoveButtonVisible = False
        Me.ksStartStopClock.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopClock.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.csShotClockTime)
        Me.TabPage2.Controls.Add(Me.btnResetColors)
        Me.TabPage2.Controls.Add(Me.csPeriodTime)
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
        Me.TabPage2.Size = New System.Drawing.Size(606, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Color Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'csShotClockTime
        '
        Me.csShotClockTime.BackColor = System.Drawing.Color.Transparent
        Me.csShotClockTime.ChangeButtonText = "Change"
        Me.csShotClockTime.ColorLabel = "Shot Clock:"
        Me.csShotClockTime.Location = New System.Drawing.Point(322, 118)
        Me.csShotClockTime.Name = "csShotClockTime"
        Me.csShotClockTime.SelectedColor = System.Drawing.Color.Empty
        Me.csShotClockTime.Size = New System.Drawing.Size(86, 39)
        Me.csShotClockTime.TabIndex = 6
        '
        'btnResetColors
        '
        Me.btnResetColors.Location = New System.Drawing.Point(478, 299)
        Me.btnResetColors.Name = "btnResetColors"
        Me.btnResetColors.Size = New System.Drawing.Size(95, 23)
        Me.btnResetColors.TabIndex = 9
        Me.btnResetColors.Text = "Reset All Colors"
        Me.btnResetColors.UseVisualStyleBackColor = True
        '
        'csPeriodTime
        '
        Me.csPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.csPeriodTime.ChangeButtonText = "Change"
        Me.csPeriodTime.ColorLabel = "Period time:"
        Me.csPeriodTime.Location = New System.Drawing.Point(176, 118)
        Me.csPeriodTime.Name = "csPeriodTime"
        Me.csPeriodTime.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriodTime.Size = New System.Drawing.Size(86, 39)
        Me.csPeriodTime.TabIndex = 5
        '
        'csText
        '
        Me.csText.BackColor = System.Drawing.Color.Transparent
        Me.csText.ChangeButtonText = "Change"
        Me.csText.ColorLabel = "Text and borders:"
        Me.csText.Location = New System.Drawing.Point(50, 118)
        Me.csText.Name = "csText"
        Me.csText.SelectedColor = System.Drawing.Color.Empty
        Me.csText.Size = New System.Drawing.Size(107, 39)
        Me.csText.TabIndex = 4
        '
        'csScores
        '
        Me.csScores.BackColor = System.Drawing.Color.Transparent
        Me.csScores.ChangeButtonText = "Change"
        Me.csScores.ColorLabel = "Scores:"
        Me.csScores.Location = New System.Drawing.Point(322, 45)
        Me.csScores.Name = "csScores"
        Me.csScores.SelectedColor = System.Drawing.Color.Empty
        Me.csScores.Size = New System.Drawing.Size(86, 39)
        Me.csScores.TabIndex = 2
        '
        'csPeriod
        '
        Me.csPeriod.BackColor = System.Drawing.Color.Transparent
        Me.csPeriod.ChangeButtonText = "Change"
        Me.csPeriod.ColorLabel = "Period and T.O.L.s:"
        Me.csPeriod.Location = New System.Drawing.Point(444, 45)
        Me.csPeriod.Name = "csPeriod"
        Me.csPeriod.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriod.Size = New System.Drawing.Size(118, 39)
        Me.csPeriod.TabIndex = 3
        '
        'csNumberBackground
        '
        Me.csNumberBackground.BackColor = System.Drawing.Color.Transparent
        Me.csNumberBackground.ChangeButtonText = "Change"
        Me.csNumberBackground.ColorLabel = "Number background:"
        Me.csNumberBackground.Location = New System.Drawing.Point(176, 45)
        Me.csNumberBackground.Name = "csNumberBackground"
        Me.csNumberBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csNumberBackground.Size = New System.Drawing.Size(125, 39)
        Me.csNumberBackground.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(441, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Thickness:"
        '
        'udSelectedThickness
        '
        Me.udSelectedThickness.Location = New System.Drawing.Point(506, 168)
        Me.udSelectedThickness.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSelectedThickness.Name = "udSelectedThickness"
        Me.udSelectedThickness.Size = New System.Drawing.Size(44, 20)
        Me.udSelectedThickness.TabIndex = 8
        '
        'csSelectedElement
        '
        Me.csSelectedElement.BackColor = System.Drawing.Color.Transparent
        Me.csSelectedElement.ChangeButtonText = "Change"
        Me.csSelectedElement.ColorLabel = "Selected element:"
        Me.csSelectedElement.Location = New System.Drawing.Point(444, 118)
        Me.csSelectedElement.Name = "csSelectedElement"
        Me.csSelectedElement.SelectedColor = System.Drawing.Color.Empty
        Me.csSelectedElement.Size = New System.Drawing.Size(109, 39)
        Me.csSelectedElement.TabIndex = 7
        '
        'csFormBackground
        '
        Me.csFormBackground.BackColor = System.Drawing.Color.Transparent
        Me.csFormBackground.ChangeButtonText = "Change"
        Me.csFormBackground.ColorLabel = "Background:"
        Me.csFormBackground.Location = New System.Drawing.Point(50, 45)
        Me.csFormBackground.Name = "csFormBackground"
        Me.csFormBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csFormBackground.Size = New System.Drawing.Size(86, 39)
        Me.csFormBackground.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.psTeamLogoVisitor)
        Me.TabPage3.Controls.Add(Me.psTeamLogoHome)
        Me.TabPage3.Controls.Add(Me.tsTeamNameVisitor)
        Me.TabPage3.Controls.Add(Me.tsTeamNameHome)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(606, 423)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Team Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'psTeamLogoVisitor
        '
        Me.psTeamLogoVisitor.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoVisitor.ChangeButtonText = "Change"
        Me.psTeamLogoVisitor.ClearButtonText = "Clear"
        Me.psTeamLogoVisitor.Location = New System.Drawing.Point(317, 86)
        Me.psTeamLogoVisitor.Name = "psTeamLogoVisitor"
        Me.psTeamLogoVisitor.Picture = Nothing
        Me.psTeamLogoVisitor.PictureLabel = "Picture:"
        Me.psTeamLogoVisitor.PictureSize = New System.Drawing.Size(125, 125)
        Me.psTeamLogoVisitor.Size = New System.Drawing.Size(188, 141)
        Me.psTeamLogoVisitor.TabIndex = 3
        '
        'psTeamLogoHome
        '
        Me.psTeamLogoHome.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoHome.ChangeButtonText = "Change"
        Me.psTeamLogoHome.ClearButtonText = "Clear"
        Me.psTeamLogoHome.Location = New System.Drawing.Point(44, 86)
        Me.psTeamLogoHome.Name = "psTeamLogoHome"
        Me.psTeamLogoHome.Picture = Nothing
        Me.psTeamLogoHome.PictureLabel = "Picture:"
        Me.psTeamLogoHome.PictureSize = New System.Drawing.Size(125, 125)
        Me.psTeamLogoHome.Size = New System.Drawing.Size(188, 141)
        Me.psTeamLogoHome.TabIndex = 2
        '
        'tsTeamNameVisitor
        '
        Me.tsTeamNameVisitor.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameVisitor.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameVisitor.BoxWidth = 100
        Me.tsTeamNameVisitor.LabelWidth = 110
        Me.tsTeamNameVisitor.Location = New System.Drawing.Point(317, 60)
        Me.tsTeamNameVisitor.MaxLength = 30
        Me.tsTeamNameVisitor.Name = "tsTeamNameVisitor"
        Me.tsTeamNameVisitor.SelectionLength = 0
        Me.tsTeamNameVisitor.SelectionStart = 0
        Me.tsTeamNameVisitor.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameVisitor.TabIndex = 1
        Me.tsTeamNameVisitor.Text = Nothing
        Me.tsTeamNameVisitor.TextLabel = "Visitor team name:"
        '
        'tsTeamNameHome
        '
        Me.tsTeamNameHome.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameHome.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameHome.BoxWidth = 100
        Me.tsTeamNameHome.LabelWidth = 110
        Me.tsTeamNameHome.Location = New System.Drawing.Point(44, 60)
        Me.tsTeamNameHome.MaxLength = 30
        Me.tsTeamNameHome.Name = "tsTeamNameHome"
        Me.tsTeamNameHome.SelectionLength = 0
        Me.tsTeamNameHome.SelectionStart = 0
        Me.tsTeamNameHome.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameHome.TabIndex = 0
        Me.tsTeamNameHome.Text = Nothing
        Me.tsTeamNameHome.TextLabel = "Home team name:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ssEndOfTimeout)
        Me.TabPage4.Controls.Add(Me.ssShotClockExpiration)
        Me.TabPage4.Controls.Add(Me.ssEndOfPeriod)
        Me.TabPage4.Controls.Add(Me.ssBuzzer)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(606, 423)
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
        Me.ssEndOfTimeout.FileNameWidth = 100
        Me.ssEndOfTimeout.Location = New System.Drawing.Point(129, 298)
        Me.ssEndOfTimeout.Name = "ssEndOfTimeout"
        Me.ssEndOfTimeout.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfTimeout.Sound = Nothing
        Me.ssEndOfTimeout.SoundLabel = "End of Timeout:"
        Me.ssEndOfTimeout.TabIndex = 3
        '
        'ssShotClockExpiration
        '
        Me.ssShotClockExpiration.BackColor = System.Drawing.Color.Transparent
        Me.ssShotClockExpiration.ChangeButtonText = "Change"
        Me.ssShotClockExpiration.ClearButtonText = "Clear"
        Me.ssShotClockExpiration.DefaultButtonText = "Default"
        Me.ssShotClockExpiration.FileNameWidth = 100
        Me.ssShotClockExpiration.Location = New System.Drawing.Point(129, 219)
        Me.ssShotClockExpiration.Name = "ssShotClockExpiration"
        Me.ssShotClockExpiration.Size = New System.Drawing.Size(343, 39)
        Me.ssShotClockExpiration.Sound = Nothing
        Me.ssShotClockExpiration.SoundLabel = "Shot clock expiration:"
        Me.ssShotClockExpiration.TabIndex = 2
        '
        'ssEndOfPeriod
        '
        Me.ssEndOfPeriod.BackColor = System.Drawing.Color.Transparent
        Me.ssEndOfPeriod.ChangeButtonText = "Change"
        Me.ssEndOfPeriod.ClearButtonText = "Clear"
        Me.ssEndOfPeriod.DefaultButtonText = "Default"
        Me.ssEndOfPeriod.FileNameWidth = 100
        Me.ssEndOfPeriod.Location = New System.Drawing.Point(129, 140)
        Me.ssEndOfPeriod.Name = "ssEndOfPeriod"
        Me.ssEndOfPeriod.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfPeriod.Sound = Nothing
        Me.ssEndOfPeriod.SoundLabel = "End of period/half:"
        Me.ssEndOfPeriod.TabIndex = 1
        '
        'ssBuzzer
        '
        Me.ssBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ssBuzzer.ChangeButtonText = "Change"
        Me.ssBuzzer.ClearButtonText = "Clear"
        Me.ssBuzzer.DefaultButtonText = "Default"
        Me.ssBuzzer.FileNameWidth = 100
        Me.ssBuzzer.Location = New System.Drawing.Point(129, 61)
        Me.ssBuzzer.Name = "ssBuzzer"
        Me.ssBuzzer.Size = New System.Drawing.Size(343, 39)
        Me.ssBuzzer.Sound = Nothing
        Me.ssBuzzer.SoundLabel = "Buzzer:"
        Me.ssBuzzer.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.btnResetAllText)
        Me.TabPage6.Controls.Add(Me.tsPeriodHalf)
        Me.TabPage6.Controls.Add(Me.tsTOL)
        Me.TabPage6.Controls.Add(Me.tsShotClock)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(606, 423)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Text Settings"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btnResetAllText
        '
        Me.btnResetAllText.Location = New System.Drawing.Point(478, 391)
        Me.btnResetAllText.Name = "btnResetAllText"
        Me.btnResetAllText.Size = New System.Drawing.Size(95, 23)
        Me.btnResetAllText.TabIndex = 7
        Me.btnResetAllText.Text = "Reset All Text"
        Me.btnResetAllText.UseVisualStyleBackColor = True
        '
        'tsPeriodHalf
        '
        Me.tsPeriodHalf.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodHalf.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodHalf.BoxWidth = 100
        Me.tsPeriodHalf.LabelWidth = 110
        Me.tsPeriodHalf.Location = New System.Drawing.Point(198, 87)
        Me.tsPeriodHalf.MaxLength = 20
        Me.tsPeriodHalf.Name = "tsPeriodHalf"
        Me.tsPeriodHalf.SelectionLength = 0
        Me.tsPeriodHalf.SelectionStart = 0
        Me.tsPeriodHalf.Size = New System.Drawing.Size(210, 20)
        Me.tsPeriodHalf.TabIndex = 0
        Me.tsPeriodHalf.Text = Nothing
        Me.tsPeriodHalf.TextLabel = "Period / half:"
        '
        'tsTOL
        '
        Me.tsTOL.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTOL.BackColor = System.Drawing.Color.Transparent
        Me.tsTOL.BoxWidth = 100
        Me.tsTOL.LabelWidth = 110
        Me.tsTOL.Location = New System.Drawing.Point(198, 239)
        Me.tsTOL.MaxLength = 25
        Me.tsTOL.Name = "tsTOL"
        Me.tsTOL.SelectionLength = 0
        Me.tsTOL.SelectionStart = 0
        Me.tsTOL.Size = New System.Drawing.Size(210, 20)
        Me.tsTOL.TabIndex = 2
        Me.tsTOL.Text = Nothing
        Me.tsTOL.TextLabel = "T.O.L.:"
        '
        'tsShotClock
        '
        Me.tsShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsShotClock.BackColor = System.Drawing.Color.Transparent
        Me.tsShotClock.BoxWidth = 100
        Me.tsShotClock.LabelWidth = 110
        Me.tsShotClock.Location = New System.Drawing.Point(198, 163)
        Me.tsShotClock.MaxLength = 25
        Me.tsShotClock.Name = "tsShotClock"
        Me.tsShotClock.SelectionLength = 0
        Me.tsShotClock.SelectionStart = 0
        Me.tsShotClock.Size = New System.Drawing.Size(210, 20)
        Me.tsShotClock.TabIndex = 1
        Me.tsShotClock.Text = Nothing
        Me.tsShotClock.TextLabel = "Shot clock:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.tsShotClockLength2)
        Me.TabPage5.Controls.Add(Me.chkSaveWindowState)
        Me.TabPage5.Controls.Add(Me.tsTimeOut2Length)
        Me.TabPage5.Controls.Add(Me.tsTimeOutLength)
        Me.TabPage5.Controls.Add(Me.dirClockDirection)
        Me.TabPage5.Controls.Add(Me.chkStopPeriodClockUponShotClockExpire)
        Me.TabPage5.Controls.Add(Me.chkShowShotClockScreen)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.udTOLsPerGame)
        Me.TabPage5.Controls.Add(Me.tsShotClockLength)
        Me.TabPage5.Controls.Add(Me.psScoreboard)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.tsPeriodLength)
        Me.TabPage5.Controls.Add(Me.chkShowControlScreen)
        Me.TabPage5.Controls.Add(Me.dsDigitType)
        Me.TabPage5.Controls.Add(Me.tsTitle)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(606, 423)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'tsShotClockLength2
        '
        Me.tsShotClockLength2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsShotClockLength2.BackColor = System.Drawing.Color.Transparent
        Me.tsShotClockLength2.BoxWidthHours = CType(40, Long)
        Me.tsShotClockLength2.BoxWidthMinutes = CType(40, Long)
        Me.tsShotClockLength2.BoxWidthSeconds = CType(40, Long)
        Me.tsShotClockLength2.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsShotClockLength2.LabelWidth = CType(160, Long)
        Me.tsShotClockLength2.Location = New System.Drawing.Point(37, 313)
        Me.tsShotClockLength2.MaxHours = CType(0, Long)
        Me.tsShotClockLength2.MaxMinutes = CType(0, Long)
        Me.tsShotClockLength2.MaxSeconds = New Decimal(New Integer() {99, 0, 0, 0})
        Me.tsShotClockLength2.Name = "tsShotClockLength2"
        Me.tsShotClockLength2.SecondsDecimals = 0
        Me.tsShotClockLength2.Size = New System.Drawing.Size(200, 20)
        Me.tsShotClockLength2.TabIndex = 6
        Me.tsShotClockLength2.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsShotClockLength2.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsShotClockLength2.TimeLabel = "Shot clock duration 2:"
        '
        'chkSaveWindowState
        '
        Me.chkSaveWindowState.AutoSize = True
        Me.chkSaveWindowState.Location = New System.Drawing.Point(356, 372)
        Me.chkSaveWindowState.Name = "chkSaveWindowState"
        Me.chkSaveWindowState.Size = New System.Drawing.Size(188, 17)
        Me.chkSaveWindowState.TabIndex = 13
        Me.chkSaveWindowState.Text = "Save size and position of windows"
        Me.chkSaveWindowState.UseVisualStyleBackColor = True
        '
        'tsTimeOut2Length
        '
        Me.tsTimeOut2Length.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTimeOut2Length.BackColor = System.Drawing.Color.Transparent
        Me.tsTimeOut2Length.BoxWidthHours = CType(40, Long)
        Me.tsTimeOut2Length.BoxWidthMinutes = CType(40, Long)
        Me.tsTimeOut2Length.BoxWidthSeconds = CType(40, Long)
        Me.tsTimeOut2Length.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsTimeOut2Length.LabelWidth = CType(110, Long)
        Me.tsTimeOut2Length.Location = New System.Drawing.Point(37, 261)
        Me.tsTimeOut2Length.MaxHours = CType(0, Long)
        Me.tsTimeOut2Length.MaxMinutes = CType(99, Long)
        Me.tsTimeOut2Length.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsTimeOut2Length.Name = "tsTimeOut2Length"
        Me.tsTimeOut2Length.SecondsDecimals = 0
        Me.tsTimeOut2Length.Size = New System.Drawing.Size(200, 20)
        Me.tsTimeOut2Length.TabIndex = 4
        Me.tsTimeOut2Length.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsTimeOut2Length.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTimeOut2Length.TimeLabel = "Timeout 2 length:"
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
        Me.tsTimeOutLength.Location = New System.Drawing.Point(37, 235)
        Me.tsTimeOutLength.MaxHours = CType(0, Long)
        Me.tsTimeOutLength.MaxMinutes = CType(99, Long)
        Me.tsTimeOutLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsTimeOutLength.Name = "tsTimeOutLength"
        Me.tsTimeOutLength.SecondsDecimals = 0
        Me.tsTimeOutLength.Size = New System.Drawing.Size(200, 20)
        Me.tsTimeOutLength.TabIndex = 3
        Me.tsTimeOutLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsTimeOutLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTimeOutLength.TimeLabel = "Timeout 1 length:"
        '
        'dirClockDirection
        '
        Me.dirClockDirection.BackColor = System.Drawing.Color.Transparent
        Me.dirClockDirection.BoxWidth = 100
        Me.dirClockDirection.ClockDirectionLabel = "Clock direction:"
        Me.dirClockDirection.ClockDirectionSetting = MD.Timing.TimeKeeper.CountDirectionEnum.Down
        Me.dirClockDirection.LabelWidth = 110
        Me.dirClockDirection.Location = New System.Drawing.Point(37, 122)
        Me.dirClockDirection.Name = "dirClockDirection"
        Me.dirClockDirection.Size = New System.Drawing.Size(210, 21)
        Me.dirClockDirection.TabIndex = 1
        '
        'chkStopPeriodClockUponShotClockExpire
        '
        Me.chkStopPeriodClockUponShotClockExpire.AutoSize = True
        Me.chkStopPeriodClockUponShotClockExpire.Location = New System.Drawing.Point(356, 349)
        Me.chkStopPeriodClockUponShotClockExpire.Name = "chkStopPeriodClockUponShotClockExpire"
        Me.chkStopPeriodClockUponShotClockExpire.Size = New System.Drawing.Size(226, 17)
        Me.chkStopPeriodClockUponShotClockExpire.TabIndex = 12
        Me.chkStopPeriodClockUponShotClockExpire.Text = "Stop period clock when shot clock expires"
        Me.chkStopPeriodClockUponShotClockExpire.UseVisualStyleBackColor = True
        '
        'chkShowShotClockScreen
        '
        Me.chkShowShotClockScreen.AutoSize = True
        Me.chkShowShotClockScreen.Location = New System.Drawing.Point(356, 326)
        Me.chkShowShotClockScreen.Name = "chkShowShotClockScreen"
        Me.chkShowShotClockScreen.Size = New System.Drawing.Size(140, 17)
        Me.chkShowShotClockScreen.TabIndex = 11
        Me.chkShowShotClockScreen.Text = "Show shot clock screen"
        Me.chkShowShotClockScreen.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(34, 376)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(171, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Number of T.O.L.s per game:"
        '
        'udTOLsPerGame
        '
        Me.udTOLsPerGame.Location = New System.Drawing.Point(209, 369)
        Me.udTOLsPerGame.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udTOLsPerGame.Name = "udTOLsPerGame"
        Me.udTOLsPerGame.Size = New System.Drawing.Size(52, 20)
        Me.udTOLsPerGame.TabIndex = 7
        Me.udTOLsPerGame.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'tsShotClockLength
        '
        Me.tsShotClockLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsShotClockLength.BackColor = System.Drawing.Color.Transparent
        Me.tsShotClockLength.BoxWidthHours = CType(40, Long)
        Me.tsShotClockLength.BoxWidthMinutes = CType(40, Long)
        Me.tsShotClockLength.BoxWidthSeconds = CType(40, Long)
        Me.tsShotClockLength.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsShotClockLength.LabelWidth = CType(160, Long)
        Me.tsShotClockLength.Location = New System.Drawing.Point(37, 287)
        Me.tsShotClockLength.MaxHours = CType(0, Long)
        Me.tsShotClockLength.MaxMinutes = CType(0, Long)
        Me.tsShotClockLength.MaxSeconds = New Decimal(New Integer() {99, 0, 0, 0})
        Me.tsShotClockLength.Name = "tsShotClockLength"
        Me.tsShotClockLength.SecondsDecimals = 0
        Me.tsShotClockLength.Size = New System.Drawing.Size(200, 20)
        Me.tsShotClockLength.TabIndex = 5
        Me.tsShotClockLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsShotClockLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsShotClockLength.TimeLabel = "Shot clock duration 1:"
        '
        'psScoreboard
        '
        Me.psScoreboard.BackColor = System.Drawing.Color.Transparent
        Me.psScoreboard.ChangeButtonText = "Change"
        Me.psScoreboard.ClearButtonText = "Clear"
        Me.psScoreboard.Location = New System.Drawing.Point(356, 25)
        Me.psScoreboard.Name = "psScoreboard"
        Me.psScoreboard.Picture = Nothing
        Me.psScoreboard.PictureLabel = "Picture:"
        Me.psScoreboard.PictureSize = New System.Drawing.Size(125, 125)
        Me.psScoreboard.Size = New System.Drawing.Size(188, 141)
        Me.psScoreboard.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(191, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Seconds"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 3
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
        Me.tsPeriodLength.Location = New System.Drawing.Point(37, 209)
        Me.tsPeriodLength.MaxHours = CType(0, Long)
        Me.tsPeriodLength.MaxMinutes = CType(99, Long)
        Me.tsPeriodLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsPeriodLength.Name = "tsPeriodLength"
        Me.tsPeriodLength.SecondsDecimals = 0
        Me.tsPeriodLength.Size = New System.Drawing.Size(200, 20)
        Me.tsPeriodLength.TabIndex = 2
        Me.tsPeriodLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodLength.TimeLabel = "Period duration:"
        '
        'chkShowControlScreen
        '
        Me.chkShowControlScreen.AutoSize = True
        Me.chkShowControlScreen.Location = New System.Drawing.Point(356, 303)
        Me.chkShowControlScreen.Name = "chkShowControlScreen"
        Me.chkShowControlScreen.Size = New System.Drawing.Size(123, 17)
        Me.chkShowControlScreen.TabIndex = 10
        Me.chkShowControlScreen.Text = "Show control screen"
        Me.chkShowControlScreen.UseVisualStyleBackColor = True
        '
        'dsDigitType
        '
        Me.dsDigitType.BackColor = System.Drawing.Color.Transparent
        Me.dsDigitType.BoxWidth = 120
        Me.dsDigitType.DigitSize = 45
        Me.dsDigitType.DigitTypeLabel = "Digit type:"
        Me.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Segments
        Me.dsDigitType.Location = New System.Drawing.Point(356, 209)
        Me.dsDigitType.Name = "dsDigitType"
        Me.dsDigitType.Size = New System.Drawing.Size(158, 55)
        Me.dsDigitType.TabIndex = 9
        '
        'tsTitle
        '
        Me.tsTitle.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTitle.BackColor = System.Drawing.Color.Transparent
        Me.tsTitle.BoxWidth = 170
        Me.tsTitle.LabelWidth = 110
        Me.tsTitle.Location = New System.Drawing.Point(37, 42)
        Me.tsTitle.MaxLength = 120
        Me.tsTitle.Name = "tsTitle"
        Me.tsTitle.SelectionLength = 0
        Me.tsTitle.SelectionStart = 0
        Me.tsTitle.Size = New System.Drawing.Size(280, 20)
        Me.tsTitle.TabIndex = 0
        Me.tsTitle.Text = Nothing
        Me.tsTitle.TextLabel = "Scoreboard title:"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(471, 474)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(552, 474)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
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
        Me.ClientSize = New System.Drawing.Size(639, 512)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options - Water Polo Scoreboard Pro"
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
        CType(Me.udTOLsPerGame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ksStartStopClock As MD.Options.KeySelect
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ksBuzzer As MD.Options.KeySelect
    Friend WithEvents ksGameClockSwitch As MD.Options.KeySelect
    Friend WithEvents ksResetClock As MD.Options.KeySelect
    Friend WithEvents ksVisitorScorePlus1 As MD.Options.KeySelect
    Friend WithEvents ksNewGame As MD.Options.KeySelect
    Friend WithEvents ksPeriodPlus1 As MD.Options.KeySelect
    Friend WithEvents ksHomeScorePlus1 As MD.Options.KeySelect
    Friend WithEvents btnResetKeys As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents csPeriodTime As MD.Options.ColorSelect
    Friend WithEvents csText As MD.Options.ColorSelect
    Friend WithEvents csScores As MD.Options.ColorSelect
    Friend WithEvents csPeriod As MD.Options.ColorSelect
    Friend WithEvents csNumberBackground As MD.Options.ColorSelect
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udSelectedThickness As System.Windows.Forms.NumericUpDown
    Friend WithEvents csSelectedElement As MD.Options.ColorSelect
    Friend WithEvents csFormBackground As MD.Options.ColorSelect
    Friend WithEvents btnResetColors As System.Windows.Forms.Button
    Friend WithEvents tsTeamNameVisitor As MD.Options.TextSelect
    Friend WithEvents tsTeamNameHome As MD.Options.TextSelect
    Friend WithEvents tsTitle As MD.Options.TextSelect
    Friend WithEvents psTeamLogoVisitor As MD.Options.PictureSelect
    Friend WithEvents psTeamLogoHome As MD.Options.PictureSelect
    Friend WithEvents ssEndOfPeriod As MD.Options.SoundSelect
    Friend WithEvents ssBuzzer As MD.Options.SoundSelect
    Friend WithEvents chkShowControlScreen As System.Windows.Forms.CheckBox
    Friend WithEvents dsDigitType As MD.Options.DigitTypeSelect
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tsPeriodLength As MD.Options.TimeSelect
    Friend WithEvents ksResetShotClock As MD.Options.KeySelect
    Friend WithEvents psScoreboard As MD.Options.PictureSelect
    Friend WithEvents ksVisitorTOLMinus1 As MD.Options.KeySelect
    Friend WithEvents ksHomeTOLMinus1 As MD.Options.KeySelect
    Friend WithEvents tsShotClockLength As MD.Options.TimeSelect
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents udTOLsPerGame As System.Windows.Forms.NumericUpDown
    Friend WithEvents csShotClockTime As MD.Options.ColorSelect
    Friend WithEvents chkShowShotClockScreen As System.Windows.Forms.CheckBox
    Friend WithEvents ksStartStopShotClock As MD.Options.KeySelect
    Friend WithEvents ksClearValue As MD.Options.KeySelect
    Friend WithEvents chkStopPeriodClockUponShotClockExpire As System.Windows.Forms.CheckBox
    Friend WithEvents ssShotClockExpiration As MD.Options.SoundSelect
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnPrintForm As System.Windows.Forms.Button
    Friend WithEvents dirClockDirection As MD.Options.ClockDirectionSelect
    Friend WithEvents tsTimeOut2Length As MD.Options.TimeSelect
    Friend WithEvents tsTimeOutLength As MD.Options.TimeSelect
    Friend WithEvents ssEndOfTimeout As MD.Options.SoundSelect
    Friend WithEvents chkSaveWindowState As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents tsTOL As MD.Options.TextSelect
    Friend WithEvents tsShotClock As MD.Options.TextSelect
    Friend WithEvents tsPeriodHalf As MD.Options.TextSelect
    Friend WithEvents ksTimeOut2 As MD.Options.KeySelect
    Friend WithEvents ksTimeOut As MD.Options.KeySelect
    Friend WithEvents btnResetAllText As System.Windows.Forms.Button
    Friend WithEvents ksResetShotClock2 As MD.Options.KeySelect
    Friend WithEvents tsShotClockLength2 As MD.Options.TimeSelect
End Class
