''' <summary>
''' Holds the program-wide settings: SBOptions is built once by LoadOptions from fixed defaults for
''' keys, colors, texts, times, sounds, digit type and clock direction, then filled with what the
''' registry holds under cAppName. IsChecked and SaveWindowState turn check-box options, kept as
''' CheckState numbers in text, into Booleans for the forms. The forms read every setting by the
''' same string names set here, so a name must match in both places.
''' </summary>
Friend Module modGlobals

    ''' <summary>
    ''' The name under which the options and the window states are kept in the registry.
    ''' </summary>
    Friend Const cAppName As String = "Water Polo Scoreboard Pro"

    ''' <summary>
    ''' The program's options: the defaults, then what was saved from the options dialog.
    ''' </summary>
    Friend SBOptions As MD.Options.OptionStore = LoadOptions()
    Friend MyReg As New MD.Registration.RegMain

    ''' <summary>
    ''' Load in frmScoreboard reads saved window bounds only when this is True.
    ''' </summary>
    Friend Function SaveWindowState() As Boolean
        Return IsChecked("SaveWindowState")
    End Function

    ''' <summary>
    ''' Check boxes store their CheckState number as text.
    ''' </summary>
    Friend Function IsChecked(ByVal sName As String) As Boolean
        ' Checked is 1, so Indeterminate (2), Unchecked (0) and text that is no number (Val gives
        ' 0) all count as unchecked.
        Return Val(SBOptions.Text(sName)) = CheckState.Checked
    End Function

    ''' <summary>
    ''' Runs once, when SBOptions is first initialized, before any form reads an option.
    ''' </summary>
    Friend Function LoadOptions() As MD.Options.OptionStore
        Dim o As New MD.Options.OptionStore

        ' Each default is a bare key; frmScoreboard compares only e.KeyCode, so Shift, Ctrl and
        ' Alt do not change which action runs.
        o.KeyDefault("StartStopClock") = Keys.S
        o.KeyDefault("ResetClock") = Keys.R
        o.KeyDefault("ResetShotClock") = Keys.E
        o.KeyDefault("ResetShotClock2") = Keys.W
        o.KeyDefault("StartStopShotClock") = Keys.X
        o.KeyDefault("GameClockSwitch") = Keys.G
        o.KeyDefault("Buzzer") = Keys.B
        o.KeyDefault("ClearValue") = Keys.Delete
        o.KeyDefault("HomeScorePlus1") = Keys.A
        o.KeyDefault("HomeTOLMinus1") = Keys.Z
        o.KeyDefault("VisitorScorePlus1") = Keys.L
        o.KeyDefault("VisitorTOLMinus1") = Keys.M
        o.KeyDefault("PeriodPlus1") = Keys.P
        o.KeyDefault("NewGame") = Keys.N
        o.KeyDefault("TimeOut") = Keys.T
        o.KeyDefault("TimeOut2") = Keys.Y

        o.ColorDefault("FormBackground") = Color.Black
        o.ColorDefault("NumberBackground") = Color.Black
        o.ColorDefault("ShotClock") = Color.FromArgb(255, 128, 0)
        o.ColorDefault("Period") = Color.FromArgb(0, 192, 0)
        o.ColorDefault("Scores") = Color.Red
        o.ColorDefault("Text") = Color.White
        o.ColorDefault("PeriodTime") = Color.FromArgb(255, 128, 0)
        o.ColorDefault("SelectedElement") = Color.FromArgb(255, 128, 0)

        o.TextDefault("Title") = "Water Polo"
        o.TextDefault("TeamNameHome") = "Home"
        o.TextDefault("TeamNameVisitor") = "Visitor"
        o.TextDefault("PeriodHalf") = "Period"
        o.TextDefault("ShotClock") = "Shot Clock"
        o.TextDefault("TOL") = "T.O.L."
        ' Read through Val in NewGame; "SelectedThicknes" must keep this spelling to match
        ' ApplyOptions.
        o.TextDefault("TOLsPerGame") = "3"
        o.TextDefault("SelectedThicknes") = "2"
        ' Stored as CheckState numbers in text, "0" for Unchecked and "1" for Checked, which
        ' IsChecked reads back.
        o.TextDefault("ShowControlScreen") = CStr(CheckState.Unchecked)
        o.TextDefault("ShowShotClockScreen") = CStr(CheckState.Unchecked)
        o.TextDefault("StopPeriodClockUponShotClockExpire") = CStr(CheckState.Unchecked)
        o.TextDefault("SaveWindowState") = CStr(CheckState.Checked)

        ' TimeSpan(hours, minutes, seconds): an 8-minute period, 30 and 20 second shot clocks, and
        ' 1 and 2 minute timeouts.
        o.TimeDefault("PeriodLength") = New TimeSpan(0, 8, 0)
        o.TimeDefault("ShotClockLength") = New TimeSpan(0, 0, 30)
        o.TimeDefault("ShotClockLength2") = New TimeSpan(0, 0, 20)
        o.TimeDefault("TimeOutLength") = New TimeSpan(0, 1, 0)
        o.TimeDefault("TimeOut2Length") = New TimeSpan(0, 2, 0)

        ' The default sounds are shipped beside the program.
        For Each sSound As String In New String() {"Buzzer", "EndOfPeriod", "ShotClockExpiration", "EndOfTimeOut"}
            ' E.g. Buzzer.wav in the program folder; PlaySound stays silent when the file is
            ' missing.
            o.SoundDefault(sSound) = IO.Path.Combine(My.Application.Info.DirectoryPath, sSound & ".wav")
        Next

        o.DigitTypeDefault("DigitType") = MD.LED.LEDTypeEnum.Segments
        ' Only the period clock takes this direction, through ApplyOptions on the scoreboard.
        o.ClockDirectionDefault("ClockDirection") = MD.Timing.TimeKeeper.CountDirectionEnum.Down

        o.LoadFromRegistry(cAppName)
        Return o
    End Function

End Module
