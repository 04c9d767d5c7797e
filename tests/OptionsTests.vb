''' <summary>
''' The options dialog, opened from the scoreboard's right-click menu and worked as a user would.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Opens the options from the scoreboard's menu; oUse works the dialog while it is shown.
    ''' </summary>
    Private Shared Sub WithOptions(ByVal oUse As Action(Of frmOptions))
        ' The flag is set only inside the callback, so the assert after WhenShown fails the test
        ' when the dialog never appears and oUse never runs, instead of passing with none of its
        ' checks made.
        Dim bShown As Boolean
        ' WhenShown gets the form's type name, the callback to run on it, and the menu item's
        ' click as the action expected to bring the dialog up; each callback in this class ends by
        ' leaving the dialog through OK, Cancel or Close.
        WhenShown("frmOptions", Sub(f)
                                    bShown = True
                                    oUse(f)
                                End Sub, AddressOf Board.mnuOptions.PerformClick)
        Assert.True(bShown)
    End Sub

    ''' <summary>
    ''' Selects the control's page first, as a user would have to, then raises the click through the
    ''' protected OnClick by name; unlike PerformClick, which a CheckBox lacks, this works for
    ''' buttons and check boxes alike, and a CheckBox with AutoCheck on toggles in OnClick as on a
    ''' real click.
    ''' </summary>
    Private Shared Sub ClickOn(ByVal oPage As TabPage, ByVal oButton As Control)
        ' The page's parent must be a TabControl; any other parent makes the cast throw.
        CType(oPage.Parent, TabControl).SelectedTab = oPage
        Raise(oButton, "OnClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub OpensWithTheCurrentOptionsOnEveryTab()
        ' Options are set before Start so the board and then the dialog read them; the asserts mix
        ' these changed values with untouched defaults (start/stop key S, period length 8:00,
        ' three timeouts per game, the title) so the tabs are checked for both.
        Ui.Run(Sub()
                   SBOptions.Key("TimeOut") = Keys.F5
                   SBOptions.Color("Scores") = Color.Blue
                   SBOptions.Text("TeamNameVisitor") = "Sharks"
                   SBOptions.Sound("EndOfPeriod") = "/tmp/horn.wav"
                   SBOptions.Text("TOL") = "Timeouts"
                   SBOptions.Time("ShotClockLength") = TimeSpan.FromSeconds(35)
                   ' CStr of an enum value gives its number as text, the form in which these
                   ' check-box options are stored.
                   SBOptions.Text("SaveWindowState") = CStr(CheckState.Unchecked)
                   Start()
                   WithOptions(Sub(o)
                                   Assert.Equal(Keys.F5, o.ksTimeOut.KeyCode)
                                   Assert.Equal(Keys.S, o.ksStartStopClock.KeyCode)
                                   ' Colors are compared by ARGB because Color equality also
                                   ' compares the name, so Color.Blue would not equal the same
                                   ' blue built from its ARGB value.
                                   Assert.Equal(Color.Blue.ToArgb, o.csScores.SelectedColor.ToArgb)
                                   Assert.Equal("Sharks", o.tsTeamNameVisitor.Text)
                                   Assert.Equal("/tmp/horn.wav", o.ssEndOfPeriod.Sound)
                                   Assert.Equal("Timeouts", o.tsTOL.Text)
                                   Assert.Equal(TimeSpan.FromSeconds(35), o.tsShotClockLength.Time)
                                   Assert.Equal(New TimeSpan(0, 8, 0), o.tsPeriodLength.Time)
                                   Assert.Equal(CheckState.Unchecked, o.chkSaveWindowState.CheckState)
                                   Assert.Equal(3D, o.udTOLsPerGame.Value)
                                   Assert.Equal("Water Polo", o.tsTitle.Text)
                                   ' Cancel ends the dialog so WithOptions can return; nothing
                                   ' read here needs to be kept.
                                   o.btnCancel.PerformClick()
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub OkTakesTheChangesOfEveryTabToTheOptionsAndTheOpenWindows()
        Ui.Run(Sub()
                   ' A real 8 by 8 image file is written to the temp folder because the logo
                   ' option is a path, and the windows' logo boxes must load an image from it for
                   ' the check below.
                   Dim sLogo As String = IO.Path.Combine(IO.Path.GetTempPath(), "logo.png")
                   Using oLogo As New Bitmap(8, 8)
                       ' The Using disposes the bitmap once saved; only the file on disk is used
                       ' from here on.
                       oLogo.Save(sLogo)
                   End Using
                   ' With the control screen switched on before Start, a second window exists, and
                   ' the loop below checks that OK reaches it as well as the board.
                   SBOptions.Text("ShowControlScreen") = CStr(CheckState.Checked)
                   Dim sb = Start()
                   WithOptions(Sub(o)
                                   o.ksHomeScorePlus1.KeyCode = Keys.H
                                   o.csScores.SelectedColor = Color.Blue
                                   o.udSelectedThickness.Value = 4
                                   o.tsTeamNameHome.Text = "Sharks"
                                   o.psTeamLogoHome.Picture = sLogo
                                   o.ssBuzzer.Sound = "/tmp/horn.wav"
                                   ' The sound is emptied first so that a later match against
                                   ' SoundDefault can only come from the Default button, not from
                                   ' a value that was already the default.
                                   o.ssEndOfPeriod.Sound = ""
                                   ' Single fails the test unless the sound selector holds exactly
                                   ' one child Button captioned Default.
                                   ClickOn(o.TabPage4, o.ssEndOfPeriod.Controls.OfType(Of Button).Single(Function(b) b.Text = "Default"))
                                   o.tsPeriodHalf.Text = "Half"
                                   o.tsTitle.Text = "Final"
                                   o.tsPeriodLength.Time = New TimeSpan(0, 7, 0)
                                   o.udTOLsPerGame.Value = 2
                                   ' The click toggles the box, so the later check for checked
                                   ' relies on it starting unchecked.
                                   ClickOn(o.TabPage5, o.chkStopPeriodClockUponShotClockExpire)
                                   o.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Font
                                   o.dirClockDirection.ClockDirectionSetting = MD.Timing.TimeKeeper.CountDirectionEnum.Up
                                   o.tsTimeOutLength.Time = TimeSpan.FromSeconds(45)
                                   o.btnOk.PerformClick()
                               End Sub)
                   ' These read the in-memory options, showing OK copied each tab's values back;
                   ' the timeouts-per-game count is kept as the text "2".
                   Assert.Equal(Keys.H, SBOptions.Key("HomeScorePlus1"))
                   Assert.Equal("/tmp/horn.wav", SBOptions.Sound("Buzzer"))
                   Assert.Equal(SBOptions.SoundDefault("EndOfPeriod"), SBOptions.Sound("EndOfPeriod"))
                   Assert.Equal(New TimeSpan(0, 7, 0), SBOptions.Time("PeriodLength"))
                   Assert.Equal(TimeSpan.FromSeconds(45), SBOptions.Time("TimeOutLength"))
                   Assert.Equal("2", SBOptions.Text("TOLsPerGame"))
                   Assert.True(IsChecked("StopPeriodClockUponShotClockExpire"))
                   ' The count direction reaches the board's period clock object, not only the
                   ' stored options.
                   Assert.Equal(MD.Timing.TimeKeeper.CountDirectionEnum.Up, sb.hPeriodTime.CountDirection)
                   ' Each assert runs on both the board and the window Controller returns, finding
                   ' the displays by control name.
                   For Each oWindow As Form In {sb, Controller()}
                       Assert.Equal("Sharks", Text(oWindow, "lblTeamNameHome"))
                       Assert.Equal("Half", Text(oWindow, "lblPeriod"))
                       Assert.Equal("Final", Text(oWindow, "lblTitle"))
                       Assert.Equal(Color.Blue.ToArgb, oWindow.Controls("lednScoreHome").ForeColor.ToArgb)
                       Assert.Equal(MD.LED.LEDTypeEnum.Font, CType(oWindow.Controls("lednPeriod"), MD.LED.LEDNumber).DigitType)
                       ' Only that some image was loaded is checked, not its pixels.
                       Assert.NotNull(CType(oWindow.Controls("picTeamLogoHome"), PictureBox).Image)
                       Assert.Equal(4L, CType(oWindow.Controls("MyHighlight"), MD.Common.Highlight).Thickness)
                   Next
                   ' H moves the home score from 0 to 1, so the new key applies without a restart.
                   Press(sb, Keys.H)
                   Assert.Equal("1", Text(sb, "lednScoreHome"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelOrClosingDropsTheChanges()
        Ui.Run(Sub()
                   Dim sb = Start()
                   ' The same edit is made twice, left once by Cancel and once by closing the
                   ' window.
                   WithOptions(Sub(o)
                                   o.tsTeamNameHome.Text = "Sharks"
                                   o.btnCancel.PerformClick()
                               End Sub)
                   WithOptions(Sub(o)
                                   o.tsTeamNameHome.Text = "Sharks"
                                   o.Close()
                               End Sub)
                   ' Three places are checked: the in-memory options, the board's label, and
                   ' LoadOptions, which reads the stored options again, so a change written only
                   ' to storage would also fail.
                   Assert.Equal("Home", SBOptions.Text("TeamNameHome"))
                   Assert.Equal("Home", Text(sb, "lblTeamNameHome"))
                   Assert.Equal("Home", modGlobals.LoadOptions().Text("TeamNameHome"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetButtonsAskThenRestoreTheDefaults()
        Ui.Run(Sub()
                   Start()
                   WithOptions(Sub(o)
                                   o.ksStartStopClock.KeyCode = Keys.F5
                                   o.csScores.SelectedColor = Color.Blue
                                   o.tsTOL.Text = "Timeouts"
                                   ' Answering No to the reset prompt must leave the edited key
                                   ' alone, as the next assert shows.
                                   Answer(DialogResult.No, Sub() ClickOn(o.TabPage1, o.btnResetKeys))
                                   Assert.Equal(Keys.F5, o.ksStartStopClock.KeyCode)
                                   ' Answer's returned text must name what each reset button
                                   ' covers: keys, colors, text; each button is on its own tab, so
                                   ' ClickOn switches tabs first.
                                   Assert.Contains("keys", Answer(DialogResult.Yes, Sub() ClickOn(o.TabPage1, o.btnResetKeys)))
                                   Assert.Contains("colors", Answer(DialogResult.Yes, Sub() ClickOn(o.TabPage2, o.btnResetColors)))
                                   Assert.Contains("text", Answer(DialogResult.Yes, Sub() ClickOn(o.TabPage6, o.btnResetAllText)))
                                   ' The defaults restored into the dialog: start/stop key S,
                                   ' score color red, TOL text "T.O.L.".
                                   Assert.Equal(Keys.S, o.ksStartStopClock.KeyCode)
                                   Assert.Equal(Color.Red.ToArgb, o.csScores.SelectedColor.ToArgb)
                                   Assert.Equal("T.O.L.", o.tsTOL.Text)
                                   ' OK then applies them; the asserts below read them from the
                                   ' options.
                                   o.btnOk.PerformClick()
                               End Sub)
                   Assert.Equal(Keys.S, SBOptions.Key("StartStopClock"))
                   Assert.Equal(Color.Red.ToArgb, SBOptions.Color("Scores").ToArgb)
                   Assert.Equal("T.O.L.", SBOptions.Text("TOL"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenceGatedBoxesGoBackToUnchecked()
        Ui.Run(Sub()
                   Start()
                   WithOptions(Sub(o)
                                   ' Each click would check a box that starts unchecked, yet both
                                   ' read back unchecked right after.
                                   ClickOn(o.TabPage5, o.chkShowControlScreen)
                                   ClickOn(o.TabPage5, o.chkShowShotClockScreen)
                                   Assert.Equal(CheckState.Unchecked, o.chkShowControlScreen.CheckState)
                                   Assert.Equal(CheckState.Unchecked, o.chkShowShotClockScreen.CheckState)
                                   o.btnOk.PerformClick()
                               End Sub)
                   ' Neither option is stored checked and, as Single shows, the board is the only
                   ' open form, so no extra screen was opened.
                   Assert.False(IsChecked("ShowControlScreen") Or IsChecked("ShowShotClockScreen"))
                   Assert.Single(Application.OpenForms)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreKeptAcrossARestart()
        Ui.Run(Sub()
                   Start()
                   WithOptions(Sub(o)
                                   ' Values from three different tabs, each checked after the
                                   ' restart.
                                   o.tsTeamNameVisitor.Text = "Sharks"
                                   o.ksNewGame.KeyCode = Keys.F2
                                   o.tsShotClockLength.Time = TimeSpan.FromSeconds(35)
                                   o.btnOk.PerformClick()
                               End Sub)
                   ' Closing the board asks for confirmation; Yes lets it close.
                   Answer(DialogResult.Yes, AddressOf Board.Close)
                   ' The program starts again: the options are loaded as at its start.
                   SBOptions = modGlobals.LoadOptions()
                   ' The new board reads the reloaded options: the visitor name shows, the shot
                   ' clock starts at 35, and NewGame is bound to F2.
                   Dim sb = Start()
                   Assert.Equal("Sharks", Text(sb, "lblTeamNameVisitor"))
                   Assert.Equal("35", Text(sb, "lednShotClock"))
                   Assert.Equal(Keys.F2, SBOptions.Key("NewGame"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintKeysPrintsTheKeySettingsTab()
        Ui.Run(Sub()
                   ' A new file in a PDF folder under the user profile is taken as the printed
                   ' page; the folder is created if missing and its files counted first.
                   Dim sFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   IO.Directory.CreateDirectory(sFolder)
                   Dim iBefore As Integer = IO.Directory.GetFiles(sFolder).Length
                   Start()
                   WithOptions(Sub(o)
                                   ' A nested WhenShown answers the form named DialogForm by
                                   ' clicking its OK button; the print button's click on the key
                                   ' settings tab is the action that brings that form up.
                                   WhenShown("DialogForm", Sub(d) d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick(), _
                                             Sub() ClickOn(o.TabPage1, o.btnPrintForm))
                                   ' The options are cancelled once printing has started; only the
                                   ' printout is checked.
                                   o.btnCancel.PerformClick()
                               End Sub)
                   ' The page may arrive after the dialogs close, so the folder is polled with
                   ' Pump(200) between checks for up to 30 seconds, stopping as soon as the count
                   ' changes.
                   Dim oWatch = Diagnostics.Stopwatch.StartNew()
                   Do While IO.Directory.GetFiles(sFolder).Length = iBefore AndAlso oWatch.ElapsedMilliseconds < 30000
                       Pump(200)
                   Loop
                   Assert.True(IO.Directory.GetFiles(sFolder).Length > iBefore, "no page printed")
               End Sub)
    End Sub

End Class
