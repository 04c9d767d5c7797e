Imports Direction = MD.Timing.TimeKeeper.CountDirectionEnum

''' <summary>
''' The scoreboard's actions, through its default instance as the program starts it.
''' </summary>
Public Class ScoreboardTests

    ''' <summary>
    ''' Reads the path from the current options at assertion time, so checks follow any sound a test
    ''' changed.
    ''' </summary>
    Private Shared Function Sound(ByVal sName As String) As String
        Return SBOptions.Sound(sName)
    End Function

    <Fact>
    Public Sub StartShowsTheDefaults()
        Ui.Run(Sub()
                   ' The values below are the defaults these tests expect on a fresh start: names,
                   ' zero scores, period 1, three timeouts each, period 8:00, shot clock 30.
                   Dim sb = Start()
                   Assert.Equal("Water Polo", Text(sb, "lblTitle"))
                   Assert.Equal("Home", Text(sb, "lblTeamNameHome"))
                   Assert.Equal("Visitor", Text(sb, "lblTeamNameVisitor"))
                   Assert.Equal("0", Text(sb, "lednScoreHome"))
                   Assert.Equal("0", Text(sb, "lednScoreVisitor"))
                   Assert.Equal("1", Text(sb, "lednPeriod"))
                   Assert.Equal("3", Text(sb, "lednTolH"))
                   Assert.Equal("3", Text(sb, "lednTolV"))
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
                   Assert.Equal("30", Text(sb, "lednShotClock"))
                   ' The timeout label stays hidden until a timeout starts.
                   Assert.False(sb.lblTimeout.Visible)
                   Assert.Equal(Color.Black.ToArgb, sb.BackColor.ToArgb)
                   ' The control screen is off by default and stays closed.
                   Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is frmController))
               End Sub)
    End Sub

    <Fact>
    Public Sub PeriodClockStartsStopsAndResets()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' Starting the period clock also starts the shot clock; 1.3 s of pumping is
                   ' past one whole second, so both displays drop one: 8:00 to 7:59 and 30 to 29.
                   sb.PeriodClockStartStop()
                   Pump(1300)
                   Assert.True(sb.hPeriodTime.Running)
                   Assert.True(sb.hShotClockTime.Running)
                   Assert.Equal("7:59", Text(sb, "ledtPeriodTime"))
                   Assert.Equal("29", Text(sb, "lednShotClock"))
                   ' Stopping the period clock stops both.
                   sb.PeriodClockStartStop()
                   Assert.False(sb.hPeriodTime.Running)
                   Assert.False(sb.hShotClockTime.Running)
                   ' Reset puts the stopped period clock back to its full length, 8:00.
                   sb.PeriodClockReset()
                   Assert.Equal(New TimeSpan(0, 8, 0), sb.hPeriodTime.Time)
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PeriodClockCountsUpWhenSetSo()
        Ui.Run(Sub()
                   ' Both options are set before Start so the board builds its clock from them.
                   SBOptions.ClockDirection("ClockDirection") = Direction.Up
                   SBOptions.Time("PeriodLength") = TimeSpan.FromSeconds(1)
                   Dim sb = Start()
                   ' Counting up, the display starts from zero rather than from the length.
                   Assert.Equal("0:00", Text(sb, "ledtPeriodTime"))
                   sb.PeriodClockStartStop()
                   ' After 0.5 s the time only has to exceed 0.3 s, leaving room for timer lag.
                   Pump(500)
                   Assert.True(sb.hPeriodTime.Time > TimeSpan.FromSeconds(0.3))
                   ' Counting up, the period ends at its length.
                   Pump(900)
                   ' At 1.4 s in all the clock has stopped and holds exactly the 1 s length, not
                   ' beyond it, shown as 0:01.
                   Assert.False(sb.hPeriodTime.Running)
                   Assert.Equal(TimeSpan.FromSeconds(1), sb.hPeriodTime.Time)
                   Assert.Equal("0:01", Text(sb, "ledtPeriodTime"))
                   ' Reset when counting up returns to zero.
                   sb.PeriodClockReset()
                   Assert.Equal(TimeSpan.Zero, sb.hPeriodTime.Time)
               End Sub)
    End Sub

    <Fact>
    Public Sub EndOfPeriodStopsBothClocksWithItsSound()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' With 0.3 s left, 0.6 s of pumping is enough for the period to run out.
                   sb.hPeriodTime.Time = TimeSpan.FromSeconds(0.3)
                   sb.PeriodClockStartStop()
                   Pump(600)
                   ' At the end of the period both clocks stop, the display reads 0:00, and the
                   ' sound player is loaded with the EndOfPeriod sound.
                   Assert.False(sb.hPeriodTime.Running)
                   Assert.False(sb.hShotClockTime.Running)
                   Assert.Equal("0:00", Text(sb, "ledtPeriodTime"))
                   Assert.Equal(Sound("EndOfPeriod"), sb.m_oSound.SoundLocation)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShotClockRunsAloneAndResets()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' ShotClockStartStop runs the shot clock alone; after 1.2 s it shows 29 while
                   ' the period clock stays stopped.
                   sb.ShotClockStartStop()
                   Pump(1200)
                   Assert.True(sb.hShotClockTime.Running)
                   Assert.False(sb.hPeriodTime.Running)
                   Assert.Equal("29", Text(sb, "lednShotClock"))
                   ' A reset keeps a running shot clock running.
                   sb.ShotClock2Reset()
                   ' This second reset sets 20 instead of 30.
                   Assert.True(sb.hShotClockTime.Running)
                   Assert.Equal("20", Text(sb, "lednShotClock"))
                   ' Stopped first, the plain reset leaves it stopped at 30.
                   sb.ShotClockStartStop()
                   sb.ShotClockReset()
                   Assert.False(sb.hShotClockTime.Running)
                   Assert.Equal("30", Text(sb, "lednShotClock"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ShotClockExpiryLeavesThePeriodClockRunningUnlessSet()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' 0.2 s on the shot clock runs out within the 0.5 s pump while the period
                   ' clock, started at 8:00, goes on.
                   sb.hShotClockTime.Time = TimeSpan.FromSeconds(0.2)
                   sb.PeriodClockStartStop()
                   Pump(500)
                   Assert.False(sb.hShotClockTime.Running)
                   Assert.True(sb.hPeriodTime.Running)
                   ' The expired shot clock reads 0 and loads the ShotClockExpiration sound.
                   Assert.Equal("0", Text(sb, "lednShotClock"))
                   Assert.Equal(Sound("ShotClockExpiration"), sb.m_oSound.SoundLocation)

                   ' The option is changed on the running board, so it must be read when the shot
                   ' clock expires, not only at Start.
                   SBOptions.Text("StopPeriodClockUponShotClockExpire") = CStr(CheckState.Checked)
                   sb.hShotClockTime.Time = TimeSpan.FromSeconds(0.2)
                   ' The period clock is still running from the first part; this restarts only the
                   ' expired shot clock, and its expiry now stops both.
                   sb.ShotClockStartStop()
                   Pump(500)
                   Assert.False(sb.hShotClockTime.Running)
                   Assert.False(sb.hPeriodTime.Running)
               End Sub)
    End Sub

    <Fact>
    Public Sub CountsMoveByOneWithinTheirLimits()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' Trace: home 0+1+1-1 = 1; visitor 1; period 1 to 2; home timeouts 3 to 2;
                   ' visitor timeouts 3 to 2 and back to 3.
                   sb.ScoreHomePlus1()
                   sb.ScoreHomePlus1()
                   sb.ScoreHomeMinus1()
                   sb.ScoreVisitorPlus1()
                   sb.PeriodPlus1()
                   sb.TolHomeMinus1()
                   sb.TolVisitorMinus1()
                   sb.TolVisitorPlus1()
                   Assert.Equal("1", Text(sb, "lednScoreHome"))
                   Assert.Equal("1", Text(sb, "lednScoreVisitor"))
                   Assert.Equal("2", Text(sb, "lednPeriod"))
                   Assert.Equal("2", Text(sb, "lednTolH"))
                   Assert.Equal("3", Text(sb, "lednTolV"))
                   ' Visitor goes 1 to 0 and the second minus stays at 0; period goes 2 to 0 in
                   ' two steps and the third stays at 0, so zero is the floor for both, even for
                   ' the period.
                   sb.ScoreVisitorMinus1()
                   sb.ScoreVisitorMinus1()
                   sb.PeriodMinus1()
                   sb.PeriodMinus1()
                   sb.PeriodMinus1()
                   Assert.Equal("0", Text(sb, "lednScoreVisitor"))
                   Assert.Equal("0", Text(sb, "lednPeriod"))
                   ' Twelve presses from 2 would give 14; the display stops at 9.
                   For i As Integer = 1 To 12
                       sb.TolHomePlus1()
                   Next
                   Assert.Equal("9", Text(sb, "lednTolH"))
                   ' Two hundred presses from 1 would give 201; the score stops at 199.
                   For i As Integer = 1 To 200
                       sb.ScoreHomePlus1()
                   Next
                   Assert.Equal("199", Text(sb, "lednScoreHome"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeOutStopsTheClocksAndCountsDown()
        Ui.Run(Sub()
                   ' A half-second timeout keeps the test short; it is set before Start.
                   SBOptions.Time("TimeOutLength") = TimeSpan.FromSeconds(0.5)
                   Dim sb = Start()
                   sb.PeriodClockStartStop()
                   ' A timeout stops both clocks and shows the timeout label.
                   sb.TimeOut1Pressed()
                   Assert.False(sb.hPeriodTime.Running)
                   Assert.False(sb.hShotClockTime.Running)
                   Assert.True(sb.lblTimeout.Visible)
                   ' After 0.1 s the display shows the timeout's time, 0:01 with about 0.4 s left,
                   ' not the period.
                   Pump(100)
                   Assert.Equal("0:01", Text(sb, "ledtPeriodTime"))
                   ' After 0.8 s in all the timeout has ended: the label hides, the EndOfTimeOut
                   ' sound is loaded, and the period display is back at 8:00.
                   Pump(700)
                   Assert.False(sb.lblTimeout.Visible)
                   Assert.Equal(Sound("EndOfTimeOut"), sb.m_oSound.SoundLocation)
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeOut2EndsEarlyWhenPressedAgain()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' TimeOut2Pressed starts a timeout that shows 2:00.
                   sb.TimeOut2Pressed()
                   Pump(100)
                   Assert.Equal("2:00", Text(sb, "ledtPeriodTime"))
                   ' TimeOut1Pressed during it ends it early: the label hides, the display returns
                   ' to 8:00, and the sound player is still Nothing, so ending early loaded no
                   ' sound.
                   sb.TimeOut1Pressed()
                   Pump(100)
                   Assert.False(sb.lblTimeout.Visible)
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
                   Assert.Null(sb.m_oSound)
               End Sub)
    End Sub

    <Fact>
    Public Sub BuzzerSoundsWhileHeld()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' The key handlers are called directly, as a key press and its auto-repeat
                   ' would call them.
                   sb.frmScoreboard_KeyDown(sb, New KeyEventArgs(Keys.B))
                   Dim oBuzzer = sb.m_oSound
                   Assert.Equal(Sound("Buzzer"), oBuzzer.SoundLocation)
                   ' The key repeats while held; the buzzer goes on looping.
                   sb.frmScoreboard_KeyDown(sb, New KeyEventArgs(Keys.B))
                   ' The repeat keeps the same player rather than starting a new one.
                   Assert.Same(oBuzzer, sb.m_oSound)
                   ' After key up, BuzzerStart makes a new player, so each press gets its own.
                   sb.frmScoreboard_KeyUp(sb, New KeyEventArgs(Keys.B))
                   sb.BuzzerStart()
                   Assert.NotSame(oBuzzer, sb.m_oSound)
                   ' BuzzerStop ends the sound this test started.
                   sb.BuzzerStop()
               End Sub)
    End Sub

    <Fact>
    Public Sub GameClockSwitchShowsTheTimeOfDayAndBack()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' The switch replaces the period time with the time of day in 24-hour H:mm
                   ' form; a second switch brings back 8:00.
                   sb.GameClockSwitch()
                   Pump(100)
                   Assert.Equal(Now.ToString("H:mm"), Text(sb, "ledtPeriodTime"))
                   sb.GameClockSwitch()
                   Pump(100)
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGameAsksFirst()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' The edits and a running clock give the prompt something to keep or throw
                   ' away.
                   sb.ScoreHomePlus1()
                   sb.TolHomeMinus1()
                   sb.PeriodPlus1()
                   sb.PeriodClockStartStop()
                   Pump(1100)
                   ' Answering No keeps the score and leaves the clock running; the prompt text
                   ' names a new game.
                   Assert.Contains("new game", Answer(DialogResult.No, AddressOf sb.NewGameWithPrompt))
                   Assert.Equal("1", Text(sb, "lednScoreHome"))
                   Assert.True(sb.hPeriodTime.Running)

                   ' A timeout is started first so the Yes case also shows it being ended.
                   sb.TimeOut1Pressed()
                   ' Yes resets all that is checked below: score 0, period 1, timeouts 3, timeout
                   ' label hidden, both clocks stopped at 8:00 and 30.
                   Answer(DialogResult.Yes, AddressOf sb.NewGameWithPrompt)
                   Pump(100)
                   Assert.Equal("0", Text(sb, "lednScoreHome"))
                   Assert.Equal("1", Text(sb, "lednPeriod"))
                   Assert.Equal("3", Text(sb, "lednTolH"))
                   Assert.False(sb.lblTimeout.Visible)
                   Assert.False(sb.hPeriodTime.Running)
                   Assert.False(sb.hShotClockTime.Running)
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
                   Assert.Equal("30", Text(sb, "lednShotClock"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksFirstThenClosesAndSavesTheWindow()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' Close raises an exit prompt; No cancels it and the board stays shown.
                   Assert.Contains("exit", Answer(DialogResult.No, AddressOf sb.Close))
                   Assert.True(sb.Visible)
                   ' Pump(100) lets the new bounds settle before the close.
                   sb.Bounds = New Rectangle(40, 50, 700, 400)
                   Pump(100)
                   Answer(DialogResult.Yes, AddressOf sb.Close)
                   ' Yes closes and disposes the board; the size set above is what the next start
                   ' must show, and the position is not checked.
                   Assert.True(sb.IsDisposed)
                   ' The saved window state is restored at the next start.
                   Dim sb2 = Start()
                   Assert.Equal(New Size(700, 400), sb2.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryConfiguredKeyRunsItsAction()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' The six presses take home score, visitor score, both timeout counts and
                   ' period from 0, 0, 3, 3 and 1 to 1, 2, 2, 2 and 2.
                   Press(sb, Keys.A)
                   Press(sb, Keys.L)
                   Press(sb, Keys.L)
                   Press(sb, Keys.Z)
                   Press(sb, Keys.M)
                   Press(sb, Keys.P)
                   Assert.Equal("1", Text(sb, "lednScoreHome"))
                   Assert.Equal("2", Text(sb, "lednScoreVisitor"))
                   Assert.Equal("2", Text(sb, "lednTolH"))
                   Assert.Equal("2", Text(sb, "lednTolV"))
                   Assert.Equal("2", Text(sb, "lednPeriod"))
                   ' S starts the period clock and with it the shot clock; X then stops only the
                   ' shot clock, and a second S stops the period clock.
                   Press(sb, Keys.S)
                   Assert.True(sb.hPeriodTime.Running)
                   Press(sb, Keys.X)
                   Assert.False(sb.hShotClockTime.Running)
                   Press(sb, Keys.S)
                   Assert.False(sb.hPeriodTime.Running)
                   ' W sets the shot clock to 20 and E sets it back to 30.
                   Press(sb, Keys.W)
                   Assert.Equal("20", Text(sb, "lednShotClock"))
                   Press(sb, Keys.E)
                   Assert.Equal("30", Text(sb, "lednShotClock"))
                   ' The period time is moved to 3 minutes so the reset under R has something to
                   ' undo.
                   sb.hPeriodTime.Time = TimeSpan.FromMinutes(3)
                   Press(sb, Keys.R)
                   Assert.Equal("8:00", Text(sb, "ledtPeriodTime"))
                   ' G shows the time of day and the second G goes back.
                   Press(sb, Keys.G)
                   Assert.Equal(Now.ToString("H:mm"), Text(sb, "ledtPeriodTime"))
                   Press(sb, Keys.G)
                   ' T starts a timeout; the first Y ends it and the second Y starts one that
                   ' shows 2:00.
                   Press(sb, Keys.T)
                   Assert.True(sb.lblTimeout.Visible)
                   Press(sb, Keys.Y)
                   Assert.False(sb.lblTimeout.Visible)
                   Press(sb, Keys.Y)
                   Assert.Equal("2:00", Text(sb, "ledtPeriodTime"))
                   ' B loads the buzzer sound; N raises the new-game prompt, answered Yes, which
                   ' puts the home score back to 0.
                   Press(sb, Keys.B)
                   Assert.Equal(Sound("Buzzer"), sb.m_oSound.SoundLocation)
                   Answer(DialogResult.Yes, Sub() Press(sb, Keys.N))
                   Assert.Equal("0", Text(sb, "lednScoreHome"))
                   ' A key changed in the options runs the action instead of the default.
                   SBOptions.Key("HomeScorePlus1") = Keys.H
                   ' With the key moved to H, A no longer adds and H does, so the score goes from
                   ' 0 to 1 only once.
                   Press(sb, Keys.A)
                   Press(sb, Keys.H)
                   Assert.Equal("1", Text(sb, "lednScoreHome"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ArrowsMoveTheHighlightAndChangeTheHighlightedValue()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' Focus on a display moves the highlight onto it and shows it.
                   sb.lednScoreHome.Focus()
                   Pump(50)
                   Assert.Same(sb.lednScoreHome, sb.MyHighlight.Element)
                   Assert.True(sb.MyHighlight.Visible)
                   ' Up, Up, Down change the highlighted score from 0 to 1, 2 and back to 1;
                   ' Delete clears it to 0.
                   Press(sb, Keys.Up)
                   Press(sb, Keys.Up)
                   Press(sb, Keys.Down)
                   Assert.Equal("1", Text(sb, "lednScoreHome"))
                   Press(sb, Keys.Delete)
                   Assert.Equal("0", Text(sb, "lednScoreHome"))
                   ' Right moves to the next display in tab order: the period.
                   Press(sb, Keys.Right)
                   Pump(50)
                   Assert.Same(sb.lednPeriod, sb.MyHighlight.Element)
                   ' Up on the period moves it from 1 to 2.
                   Press(sb, Keys.Up)
                   Assert.Equal("2", Text(sb, "lednPeriod"))
                   ' Two Left presses step back two places in tab order, to the period clock.
                   Press(sb, Keys.Left)
                   Press(sb, Keys.Left)
                   Pump(50)
                   Assert.Same(sb.ledtPeriodTime, sb.MyHighlight.Element)
                   ' Down on the period clock takes off one second, 8:00 to 7:59; Delete then sets
                   ' it to zero.
                   Press(sb, Keys.Down)
                   Assert.Equal("7:59", Text(sb, "ledtPeriodTime"))
                   Press(sb, Keys.Delete)
                   Assert.Equal(TimeSpan.Zero, sb.hPeriodTime.Time)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResizingStretchesTheDisplaysAndF11FillsTheScreen()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' Doubling the client size should double the score display's width and left
                   ' edge, within 2 pixels for rounding.
                   Dim oOld As Rectangle = sb.lednScoreHome.Bounds
                   sb.ClientSize = New Size(sb.ClientSize.Width * 2, sb.ClientSize.Height * 2)
                   Pump(100)
                   Assert.InRange(sb.lednScoreHome.Width, oOld.Width * 2 - 2, oOld.Width * 2 + 2)
                   Assert.InRange(sb.lednScoreHome.Left, oOld.Left * 2 - 2, oOld.Left * 2 + 2)
                   ' F11 removes the border and sets the bounds to the whole screen the board is
                   ' on; F11 again brings back the sizable border.
                   Press(sb, Keys.F11)
                   Pump(100)
                   Assert.Equal(FormBorderStyle.None, sb.FormBorderStyle)
                   Assert.Equal(Screen.FromControl(sb).Bounds, sb.Bounds)
                   Press(sb, Keys.F11)
                   Assert.Equal(FormBorderStyle.Sizable, sb.FormBorderStyle)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheShippedText()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' Help shows its text in a message box, answered OK; the returned text must
                   ' describe the start/stop period clock key.
                   Dim sHelp As String = Answer(DialogResult.OK, Sub() sb.mnuHelp.PerformClick())
                   Assert.Contains("start/stop period clock", sHelp)
               End Sub)
    End Sub

End Class
