''' <summary>
''' The control screen and the shot clock screen, opened by the scoreboard when their options are
''' set (the licence stand-in refuses them in the options dialog, so the tests set them).
''' </summary>
Public Class ControlScreenTests

    ''' <summary>
    ''' The scoreboard and the control screen must both use these control names, because
    ''' AssertBothShowTheSame compares their texts by name. lblTimeout is compared by visibility
    ''' instead.
    ''' </summary>
    Private Shared ReadOnly Displays() As String = {"lednScoreHome", "lednScoreVisitor", "lednPeriod", _
        "lednTolH", "lednTolV", "lednShotClock", "ledtPeriodTime", "lblTeamNameHome", "lblTitle"}

    ''' <summary>
    ''' The ShowControlScreen option is set before Start because the control screen must already be
    ''' open when Start returns, which the Visible check confirms.
    ''' </summary>
    Private Shared Function StartWithControlScreen() As frmController
        SBOptions.Text("ShowControlScreen") = CStr(CheckState.Checked)
        Start()
        Assert.True(Controller.Visible)
        Return Controller()
    End Function

    Private Shared Sub AssertBothShowTheSame()
        ' Messages are pumped first so that updates still pending on either window arrive before
        ' the texts are compared.
        Pump(100)
        For Each sName As String In Displays
            Assert.Equal(Text(Board, sName), Text(Controller, sName))
        Next
        Assert.Equal(Board.lblTimeout.Visible, Controller.lblTimeout.Visible)
    End Sub

    <Fact>
    Public Sub ButtonsRunTheScoreboardActionsOnBothWindows()
        Ui.Run(Sub()
                   Dim c = StartWithControlScreen()
                   AssertBothShowTheSame()
                   ' These clicks change the values by home +1, visitor 0, period +1 and each
                   ' team's timeouts -1. The asserts below therefore expect a start of 0 points,
                   ' period 1 and 3 timeouts per team; for example, home timeouts go 3 - 1 - 1 + 1
                   ' = 2.
                   For Each oButton As Button In {c.btnScoreHomePlus1, c.btnScoreHomePlus1, c.btnScoreHomeMinus1, _
                           c.btnScoreVisitorPlus1, c.btnScoreVisitorMinus1, c.btnPeriodPlus1, c.btnPeriodPlus1, _
                           c.btnPeriodMinus1, c.btnTolHMinus1, c.btnTolHMinus1, c.btnTolHPlus1, c.btnTolVMinus1, c.btnTolVPlus1, c.btnTolVMinus1}
                       oButton.PerformClick()
                   Next
                   Assert.Equal("1", Text(c, "lednScoreHome"))
                   Assert.Equal("0", Text(c, "lednScoreVisitor"))
                   Assert.Equal("2", Text(c, "lednPeriod"))
                   Assert.Equal("2", Text(c, "lednTolH"))
                   Assert.Equal("2", Text(c, "lednTolV"))
                   AssertBothShowTheSame()

                   ' One start/stop button runs the period clock and the shot clock together. The
                   ' second click is checked to stop the period clock.
                   c.btnPeriodStartStop.PerformClick()
                   Assert.True(Board.hPeriodTime.Running)
                   Assert.True(Board.hShotClockTime.Running)
                   c.btnPeriodStartStop.PerformClick()
                   Assert.False(Board.hPeriodTime.Running)
                   c.tsPeriodTime.Time = New TimeSpan(0, 0, 5, 30, 500)
                   c.btnPeriodSet.PerformClick()
                   c.tsShotClock.Time = TimeSpan.FromSeconds(25)
                   c.btnShotClockSet.PerformClick()
                   Pump(100)
                   Assert.Equal("5:31", Text(c, "ledtPeriodTime"))
                   Assert.Equal("25", Text(c, "lednShotClock"))
                   AssertBothShowTheSame()
                   ' The two shot clock resets give different values: 20 here and 30 after
                   ' btnShotClockReset. The period reset gives 8:00.
                   c.btnShotClockReset2.PerformClick()
                   AssertBothShowTheSame()
                   Assert.Equal("20", Text(c, "lednShotClock"))
                   c.btnShotClockReset.PerformClick()
                   c.btnPeriodReset.PerformClick()
                   AssertBothShowTheSame()
                   Assert.Equal("8:00", Text(c, "ledtPeriodTime"))
                   Assert.Equal("30", Text(c, "lednShotClock"))

                   ' A timeout shows lblTimeout and puts 1:00 in the period display. btnTimeOut2
                   ' ends it and hides the label again.
                   c.btnTimeOut.PerformClick()
                   AssertBothShowTheSame()
                   Assert.True(c.lblTimeout.Visible)
                   Assert.Equal("1:00", Text(c, "ledtPeriodTime"))
                   c.btnTimeOut2.PerformClick()
                   AssertBothShowTheSame()
                   Assert.False(c.lblTimeout.Visible)
                   ' The game clock button turns the period display into the wall clock, formatted
                   ' H:mm.
                   c.btnGameClock.PerformClick()
                   AssertBothShowTheSame()
                   Assert.Equal(Now.ToString("H:mm"), Text(c, "ledtPeriodTime"))

                   ' The buzzer is driven by raw mouse-down and mouse-up rather than PerformClick,
                   ' so the press and release handlers both run. The press loads the Buzzer sound
                   ' location.
                   Raise(c.btnBuzzer, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   Dim oBuzzer = Board.m_oSound
                   Assert.Equal(SBOptions.Sound("Buzzer"), oBuzzer.SoundLocation)
                   Raise(c.btnBuzzer, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   ' NotSame shows that a later BuzzerStart creates a new sound object instead of
                   ' reusing the one from the press.
                   Board.BuzzerStart()
                   Assert.NotSame(oBuzzer, Board.m_oSound)
               End Sub)
    End Sub

    <Fact>
    Public Sub PromptButtonsGoThroughTheScoreboard()
        Ui.Run(Sub()
                   Dim c = StartWithControlScreen()
                   c.btnScoreVisitorPlus1.PerformClick()
                   ' Answer gives the stated result to the prompt that the action raises, and it
                   ' returns the prompt text, which the later asserts search. Yes to a new game
                   ' clears the visitor point added just before.
                   Answer(DialogResult.Yes, AddressOf c.btnNewGame.PerformClick)
                   Assert.Equal("0", Text(c, "lednScoreVisitor"))
                   AssertBothShowTheSame()
                   Assert.Contains("Key", Answer(DialogResult.OK, AddressOf c.btnHelp.PerformClick))
                   Dim bOptions As Boolean
                   ' The callback runs when frmOptions appears and cancels it, so the test can go
                   ' on. bOptions proves the dialog was shown.
                   WhenShown("frmOptions", Sub(f)
                                               bOptions = True
                                               CType(f, frmOptions).btnCancel.PerformClick()
                                           End Sub, AddressOf c.btnOptions.PerformClick)
                   Assert.True(bOptions)
                   ' No to the exit prompt must leave both windows open. The scoreboard is held in
                   ' sb first so it can still be checked once Yes has closed everything.
                   Assert.Contains("exit", Answer(DialogResult.No, AddressOf c.btnExit.PerformClick))
                   Assert.True(c.Visible And Board.Visible)
                   Dim sb = Board()
                   Answer(DialogResult.Yes, AddressOf c.btnExit.PerformClick)
                   Assert.True(c.IsDisposed And sb.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub KeysOnTheControlScreenActAsOnTheScoreboard()
        Ui.Run(Sub()
                   Dim c = StartWithControlScreen()
                   ' A key pressed on the control screen acts on the scoreboard: A raises the home
                   ' score from 0 to 1.
                   Raise(c, "OnKeyDown", New KeyEventArgs(Keys.A))
                   Assert.Equal("1", Text(Board, "lednScoreHome"))
                   ' The arrows act on the display highlighted on the control screen.
                   c.ActiveControl = c.lednTolV
                   ' Pumping lets the highlight follow the new active control before it is
                   ' checked.
                   Pump(50)
                   Assert.Same(c.lednTolV, c.MyHighlight.Element)
                   ' Down lowers the visitor timeouts from 3 to 2, and Delete then clears them to
                   ' 0 on both windows.
                   Raise(c, "OnKeyDown", New KeyEventArgs(Keys.Down))
                   Assert.Equal("2", Text(Board, "lednTolV"))
                   Raise(c, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                   AssertBothShowTheSame()
                   Assert.Equal("0", Text(c, "lednTolV"))
                   ' F11 makes only the control screen full screen.
                   Raise(c, "OnKeyDown", New KeyEventArgs(Keys.F11))
                   Assert.Equal(FormBorderStyle.None, c.FormBorderStyle)
                   Assert.Equal(FormBorderStyle.Sizable, Board.FormBorderStyle)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheControlScreenAsksToExit()
        Ui.Run(Sub()
                   Dim c = StartWithControlScreen()
                   ' Closing the control screen directly goes through the same exit prompt as
                   ' btnExit. Yes leaves no form open at all.
                   Assert.Contains("exit", Answer(DialogResult.No, AddressOf c.Close))
                   Assert.True(c.Visible And Board.Visible)
                   Dim sb = Board()
                   Answer(DialogResult.Yes, AddressOf c.Close)
                   Assert.True(c.IsDisposed And sb.IsDisposed)
                   Assert.Empty(Application.OpenForms)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShotClockScreenFollowsTheShotClock()
        Ui.Run(Sub()
                   ' The options are set before Start so that the shot clock screen is created
                   ' with them.
                   SBOptions.Text("ShowShotClockScreen") = CStr(CheckState.Checked)
                   SBOptions.Color("ShotClock") = Color.Yellow
                   SBOptions.Color("NumberBackground") = Color.Navy
                   SBOptions.DigitType("DigitType") = MD.LED.LEDTypeEnum.Font
                   Dim sb = Start()
                   ' Single also asserts that exactly one shot clock screen was opened.
                   Dim s As frmShotClock = Application.OpenForms.OfType(Of frmShotClock).Single()
                   Assert.True(s.Visible)
                   Assert.Equal("30", s.lednShotClock.Text)
                   ' Colours are compared by ToArgb because Color equality also checks whether a
                   ' colour is named, so a known colour and the same ARGB value would not be
                   ' equal.
                   Assert.Equal(Color.Yellow.ToArgb, s.lednShotClock.ForeColor.ToArgb)
                   Assert.Equal(Color.Navy.ToArgb, s.lednShotClock.BackColor.ToArgb)
                   Assert.Equal(MD.LED.LEDTypeEnum.Font, s.lednShotClock.DigitType)
                   ' The digit display fills the whole client area of the shot clock screen.
                   Assert.Equal(s.ClientSize, s.lednShotClock.Size)
                   ' Resetting through the scoreboard updates the separate shot clock screen to
                   ' 20, the same value btnShotClockReset2 gives.
                   sb.ShotClock2Reset()
                   Assert.Equal("20", s.lednShotClock.Text)
                   ' Yes to the scoreboard's exit prompt also disposes the shot clock screen.
                   Answer(DialogResult.Yes, AddressOf sb.Close)
                   Assert.True(s.IsDisposed)
               End Sub)
    End Sub

End Class
