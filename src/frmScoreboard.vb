Partial Class frmScoreboard

#Region " Class Variables & constants"

    ''' <summary>
    ''' Stays Nothing until Load creates it, so SizeChanged events raised earlier skip the
    ''' stretching.
    ''' </summary>
    Private m_oStretch As MD.Common.Stretch
    Private m_oWindowState As MD.Common.WindowState
    Private m_oCover As New MD.Common.RedrawCover(Me)
    Private Const cWindowName As String = "Scoreboard"

    ''' <summary>
    ''' The period clock; PeriodClockStartStop starts and stops it together with the shot clock, and
    ''' ApplyOptions sets its count direction from the options.
    ''' </summary>
    Friend hPeriodTime As New MD.Timing.TimeKeeper
    ''' <summary>
    ''' The shot clock; ShowClocks writes it in whole seconds to every window's lednShotClock.
    ''' </summary>
    Friend hShotClockTime As New MD.Timing.TimeKeeper
    ''' <summary>
    ''' Counts a timeout down; it runs only while a timeout lasts.
    ''' </summary>
    Private hTimeOut As New MD.Timing.TimeKeeper

    ''' <summary>
    ''' Flipped by GameClockSwitch; while set and no timeout runs, the period time display shows the
    ''' time of day, and hPeriodTime keeps its own state underneath.
    ''' </summary>
    Private m_bShowTimeOfDay As Boolean
    ''' <summary>
    ''' True from BuzzerStart to BuzzerStop, so a key up or FormClosed while the buzzer is off
    ''' leaves any other sound playing.
    ''' </summary>
    Private m_bBuzzer As Boolean
    ''' <summary>
    ''' Set once the exit is confirmed, so the windows closing after it ask no more.
    ''' </summary>
    Private m_bExiting As Boolean
    ''' <summary>
    ''' The sound playing now; the buzzer loops in it while held.
    ''' </summary>
    Friend m_oSound As System.Media.SoundPlayer

    ''' <summary>
    ''' The displays that the scoreboard and the control screen share by name.
    ''' </summary>
    Private ReadOnly m_sDisplays() As String = {"lednScoreHome", "lednScoreVisitor", "lednPeriod", _
        "lednTolH", "lednTolV", "lednShotClock", "ledtPeriodTime"}

    ''' <summary>
    ''' Each groups labels whose fonts RefreshFonts renews together; they are created in Load after
    ''' the window state, so they are still Nothing when that first resize arrives.
    ''' </summary>
    Private tasTitle As MD.Common.TextAutoSize
    Private tasPeriod As MD.Common.TextAutoSize
    Private tasTOL As MD.Common.TextAutoSize
    Private tasTeamNames As MD.Common.TextAutoSize

#End Region

#Region " Form Event Handlers "

    ''' <summary>
    ''' The order matters: props are recorded at designer size before the saved bounds are applied,
    ''' so the resize this causes stretches from them; ApplyOptions sets the period clock's
    ''' direction before NewGame's PeriodClockReset picks PeriodLength or zero from it; ShowWindows
    ''' runs last so new windows copy filled-in displays.
    ''' </summary>
    Private Sub frmScoreboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_oStretch = New MD.Common.Stretch(Me, Nothing)
        m_oStretch.RecordProps()

        m_oWindowState = New MD.Common.WindowState(cAppName, cWindowName, Me)
        ' Saved bounds are read only while the SaveWindowState option is checked.
        If SaveWindowState() Then m_oWindowState.Load()

        Me.tasTitle = New MD.Common.TextAutoSize(True, lblTitle)
        Me.tasPeriod = New MD.Common.TextAutoSize(False, lblPeriod, lblShotClock)
        Me.tasTOL = New MD.Common.TextAutoSize(False, lblTolHome, lblTolVisitor)
        Me.tasTeamNames = New MD.Common.TextAutoSize(False, lblTeamNameHome, lblTeamNameVisitor)

        ApplyOptions(Me)
        NewGame()
        ShowWindows()
    End Sub

    ''' <summary>
    ''' Cover and Uncover bracket the stretching so the moved controls are redrawn in one go.
    ''' </summary>
    Private Sub frmScoreboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Not IsNothing(m_oStretch) Then
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()
            ' Passing Nothing drops the selection, since the highlight was placed around the
            ' element's old bounds.
            MyHighlight.SelectedElement(Nothing, False)
            ' tasPeriod is Nothing during the resize caused by loading the window state in Load.
            If Not IsNothing(Me.tasPeriod) Then RefreshFonts()
        End If
    End Sub

    Private Sub RefreshFonts()
        tasTitle.RefreshFont()
        tasPeriod.RefreshFont()
        tasTOL.RefreshFont()
        tasTeamNames.RefreshFont()
    End Sub

    ''' <summary>
    ''' CloseScoreboard may set e.Cancel and keep this window open.
    ''' </summary>
    Private Sub frmScoreboard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseScoreboard(e)
    End Sub

    Private Sub frmScoreboard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves whether or not SaveWindowState is checked; only the loading in Load obeys that
        ' option.
        If m_oWindowState IsNot Nothing Then m_oWindowState.Save()
        ' Stops a looping buzzer when the scoreboard goes away.
        BuzzerStop()
    End Sub

    Private Sub HighlightElement_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lednScoreVisitor.Enter, ledtPeriodTime.Enter, lednScoreHome.Enter, lednPeriod.Enter, _
            lednTolH.Enter, lednTolV.Enter, lednShotClock.Enter
        ' Focusing a display, by click or by Left/Right, selects it; ChangeHighlighted later reads
        ' that element back from this window's MyHighlight.
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        ShowOptions()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ShowHelp()
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' The shapes are scaled by the same factor before the base scales the controls, so the
        ' frames keep matching the displays.
        MD.Common.CommonFunctions.ScaleShapes(ShapeContainer1, factor, specified)
        MyBase.ScaleControl(factor, specified)
    End Sub

#End Region

#Region " Keys "

    ''' <summary>
    ''' The control screen forwards its keys here with itself as sender: the arrows and Clear value
    ''' act on the display highlighted on the sending window.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Fixed keys come first, so an option key set to F11, an arrow, Up or Down never reaches
        ' its action; if two options share a key, only the first matching case below runs.
        Select Case e.KeyCode
            Case Keys.F11
                ' Always flips this scoreboard window, whichever window sent the key.
                m_oWindowState.FlipFullScreen()
                MyHighlight.SelectedElement(Nothing, False)
            Case Keys.Left, Keys.Right
                ' The implicit cast needs sender to be a Form; SelectNextControl moves forward on
                ' Right, visits tab stops only, skips nested controls and wraps around at either
                ' end.
                Dim oWindow As Form = sender
                oWindow.SelectNextControl(oWindow.ActiveControl, e.KeyCode = Keys.Right, True, False, True)
            Case Keys.Up
                ChangeHighlighted(sender, 1, False)
            Case Keys.Down
                ChangeHighlighted(sender, -1, False)
            Case SBOptions.Key("ClearValue")
                ChangeHighlighted(sender, 0, True)
            Case SBOptions.Key("StartStopClock")
                PeriodClockStartStop()
            Case SBOptions.Key("ResetClock")
                PeriodClockReset()
            Case SBOptions.Key("ResetShotClock")
                ShotClockReset()
            Case SBOptions.Key("ResetShotClock2")
                ShotClock2Reset()
            Case SBOptions.Key("StartStopShotClock")
                ShotClockStartStop()
            Case SBOptions.Key("GameClockSwitch")
                GameClockSwitch()
            Case SBOptions.Key("Buzzer")
                BuzzerStart()
            Case SBOptions.Key("HomeScorePlus1")
                ScoreHomePlus1()
            Case SBOptions.Key("VisitorScorePlus1")
                ScoreVisitorPlus1()
            Case SBOptions.Key("HomeTOLMinus1")
                TolHomeMinus1()
            Case SBOptions.Key("VisitorTOLMinus1")
                TolVisitorMinus1()
            Case SBOptions.Key("PeriodPlus1")
                PeriodPlus1()
            Case SBOptions.Key("NewGame")
                NewGameWithPrompt()
            Case SBOptions.Key("TimeOut")
                TimeOut1Pressed()
            Case SBOptions.Key("TimeOut2")
                TimeOut2Pressed()
        End Select
    End Sub

    Friend Sub frmScoreboard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = SBOptions.Key("Buzzer") Then BuzzerStop()
    End Sub

    ''' <summary>
    ''' Adds iStep to the display highlighted on the sending window (a second on the clocks), or
    ''' sets it to zero when bClear.
    ''' </summary>
    Private Sub ChangeHighlighted(ByVal sender As Object, ByVal iStep As Integer, ByVal bClear As Boolean)
        ' The highlight is looked up by name on the sending window, so each window keeps its own
        ' selection.
        Dim oHighlight As MD.Common.Highlight = CType(sender, Control).Controls("MyHighlight")
        If oHighlight.Element Is Nothing Then Exit Sub
        Select Case oHighlight.Element.Name
            Case "ledtPeriodTime"
                ' Clocks step one second per key; e.g. Up at 0:29 on the shot clock gives 0:30.
                hPeriodTime.Time = StepTime(hPeriodTime.Time, iStep, bClear)
            Case "lednShotClock"
                hShotClockTime.Time = StepTime(hShotClockTime.Time, iStep, bClear)
            Case Else
                ' The display is taken from this form by the highlighted element's name, which
                ' every window keeps in step with through SetCount.
                Dim oDisplay As MD.LED.LEDNumber = Controls(oHighlight.Element.Name)
                ' Val gives 0 for text that is no number; SetCount then clamps, so Down on a score
                ' of 0 gives -1 and shows 0.
                SetCount(oDisplay, If(bClear, 0, Val(oDisplay.Text) + iStep))
        End Select
        ' Refreshes at once instead of waiting for the next timer tick.
        ShowClocks()
    End Sub

    ''' <summary>
    ''' No upper bound; the lower bound is zero, e.g. 0:00 with iStep -1 gives -0:01 and returns
    ''' 0:00.
    ''' </summary>
    Private Function StepTime(ByVal tTime As TimeSpan, ByVal iStep As Integer, ByVal bClear As Boolean) As TimeSpan
        If bClear Then Return TimeSpan.Zero
        tTime = tTime.Add(TimeSpan.FromSeconds(iStep))
        If tTime < TimeSpan.Zero Then Return TimeSpan.Zero
        Return tTime
    End Function

#End Region

#Region " Scoreboard Actions "

    ''' <summary>
    ''' Both clocks change together. Starting with the shot clock at zero lets the next tick stop it
    ''' again and play its expiration sound.
    ''' </summary>
    Public Sub PeriodClockStartStop()
        If hPeriodTime.Running Then
            hPeriodTime.Stop()
            hShotClockTime.Stop()
        Else
            hPeriodTime.Start()
            hShotClockTime.Start()
        End If
    End Sub

    ''' <summary>
    ''' Works on the shot clock alone; the period clock keeps its state.
    ''' </summary>
    Public Sub ShotClockStartStop()
        If hShotClockTime.Running Then
            hShotClockTime.Stop()
        Else
            hShotClockTime.Start()
        End If
    End Sub

    ''' <summary>
    ''' Counting down starts again at PeriodLength (8:00 by default), counting up at 0:00; the clock
    ''' is left stopped either way.
    ''' </summary>
    Public Sub PeriodClockReset()
        hPeriodTime.Stop()
        If hPeriodTime.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Down Then
            hPeriodTime.Time = SBOptions.Time("PeriodLength")
        Else
            hPeriodTime.Time = TimeSpan.Zero
        End If
        ShowClocks()
    End Sub

    ''' <summary>
    ''' Does not stop the shot clock, so a running one goes on counting from the new length; NewGame
    ''' stops it first.
    ''' </summary>
    Public Sub ShotClockReset()
        hShotClockTime.Time = SBOptions.Time("ShotClockLength")
        ShowClocks()
    End Sub

    Public Sub ShotClock2Reset()
        hShotClockTime.Time = SBOptions.Time("ShotClockLength2")
        ShowClocks()
    End Sub

    ''' <summary>
    ''' Each of these Plus1 and Minus1 actions reads this form's display text and leaves the
    ''' clamping to SetCount, so Minus1 at 0 stays 0.
    ''' </summary>
    Public Sub ScoreHomePlus1()
        SetCount(lednScoreHome, Val(lednScoreHome.Text) + 1)
    End Sub

    Public Sub ScoreHomeMinus1()
        SetCount(lednScoreHome, Val(lednScoreHome.Text) - 1)
    End Sub

    Public Sub ScoreVisitorPlus1()
        SetCount(lednScoreVisitor, Val(lednScoreVisitor.Text) + 1)
    End Sub

    Public Sub ScoreVisitorMinus1()
        SetCount(lednScoreVisitor, Val(lednScoreVisitor.Text) - 1)
    End Sub

    Public Sub PeriodPlus1()
        SetCount(lednPeriod, Val(lednPeriod.Text) + 1)
    End Sub

    Public Sub PeriodMinus1()
        SetCount(lednPeriod, Val(lednPeriod.Text) - 1)
    End Sub

    Public Sub TolHomePlus1()
        SetCount(lednTolH, Val(lednTolH.Text) + 1)
    End Sub

    Public Sub TolHomeMinus1()
        SetCount(lednTolH, Val(lednTolH.Text) - 1)
    End Sub

    Public Sub TolVisitorPlus1()
        SetCount(lednTolV, Val(lednTolV.Text) + 1)
    End Sub

    Public Sub TolVisitorMinus1()
        SetCount(lednTolV, Val(lednTolV.Text) - 1)
    End Sub

    ''' <summary>
    ''' Shows the count, kept within 0 and the display's MaxValue, on every window.
    ''' </summary>
    Private Sub SetCount(ByVal oDisplay As MD.LED.LEDNumber, ByVal dValue As Double)
        ' Setting by the display's name makes the copies on the control and shot clock screens
        ' match this one; e.g. -1 becomes "0".
        SetOnAll("Text", CStr(Math.Max(0, Math.Min(dValue, oDisplay.MaxValue))), oDisplay.Name)
    End Sub

    Public Sub TimeOut1Pressed()
        TimeOutPressed("TimeOutLength")
    End Sub

    Public Sub TimeOut2Pressed()
        TimeOutPressed("TimeOut2Length")
    End Sub

    ''' <summary>
    ''' Starts a timeout of the given length option, or ends the one that lasts.
    ''' </summary>
    Private Sub TimeOutPressed(ByVal sLength As String)
        ' Either timeout key ends a running timeout, whatever length it began with.
        If hTimeOut.Running Then
            EndTimeOut()
        Else
            ' Starting a timeout stops both game clocks; ending it does not restart them.
            hPeriodTime.Stop()
            hShotClockTime.Stop()
            hTimeOut.Time = SBOptions.Time(sLength)
            hTimeOut.Start()
            SetOnAll("Visible", True, "lblTimeout")
        End If
        ShowClocks()
    End Sub

    ''' <summary>
    ''' NewGame calls this even when no timeout runs, just to hide the label on every window.
    ''' </summary>
    Private Sub EndTimeOut()
        hTimeOut.Stop()
        SetOnAll("Visible", False, "lblTimeout")
    End Sub

    Public Sub BuzzerStart()
        ' A held key repeats KeyDown; the buzzer keeps looping from the first one.
        If m_bBuzzer Then Exit Sub
        m_bBuzzer = True
        ' PlaySound stops whatever sound was playing and loops the buzzer until BuzzerStop.
        PlaySound("Buzzer", True)
    End Sub

    Public Sub BuzzerStop()
        If Not m_bBuzzer Then Exit Sub
        m_bBuzzer = False
        If m_oSound IsNot Nothing Then m_oSound.Stop()
    End Sub

    Public Sub GameClockSwitch()
        ' Only changes what ShowClocks writes; no clock is started or stopped.
        m_bShowTimeOfDay = Not m_bShowTimeOfDay
        ShowClocks()
    End Sub

    Public Sub NewGameWithPrompt()
        If MsgBox("Are you sure you want to start a new game?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Game?") = MsgBoxResult.Yes Then
            NewGame()
        End If
    End Sub

    ''' <summary>
    ''' Period starts at 1 and each team's TOL count at the TOLsPerGame text read through Val.
    ''' </summary>
    Private Sub NewGame()
        SetCount(lednScoreHome, 0)
        SetCount(lednScoreVisitor, 0)
        SetCount(lednPeriod, 1)
        SetCount(lednTolH, Val(SBOptions.Text("TOLsPerGame")))
        SetCount(lednTolV, Val(SBOptions.Text("TOLsPerGame")))
        ' The shot clock is stopped here because ShotClockReset leaves it running;
        ' PeriodClockReset stops the period clock itself.
        hShotClockTime.Stop()
        ShotClockReset()
        PeriodClockReset()
        EndTimeOut()
    End Sub

    ''' <summary>
    ''' Every window's FormClosing and the control screen's Exit button come here. No keeps the
    ''' window open; Yes closes every window, each saving its state, which ends the program.
    ''' </summary>
    Public Sub CloseScoreboard(ByVal e As FormClosingEventArgs)
        ' Set below before the other windows close, so their FormClosing calls, and this form's
        ' own from Close(), return here without asking again.
        If m_bExiting Then Exit Sub
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exit?") = MsgBoxResult.No Then
            ' e may come from another window's FormClosing, so No keeps that window open.
            e.Cancel = True
            Exit Sub
        End If
        m_bExiting = True
        ' ToArray takes a copy because closing forms changes Application.OpenForms during the
        ' loop.
        For Each oWindow As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If oWindow IsNot Me Then oWindow.Close()
        Next
        Close()
    End Sub

    Public Sub ShowHelp()
        ' The whole Help.txt from the program folder is shown in one message box.
        MsgBox(IO.File.ReadAllText(IO.Path.Combine(My.Application.Info.DirectoryPath, "Help.txt")), _
            MsgBoxStyle.Information, "Help - " & cAppName)
    End Sub

    ''' <summary>
    ''' After OK every open window takes the new options at once.
    ''' </summary>
    Public Sub ShowOptions()
        ' Cancel leaves every window as it was.
        If New frmOptions().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            For Each oWindow As Form In Application.OpenForms
                ' Applying to this form too can change the period clock's count direction, without
                ' changing its time.
                ApplyOptions(oWindow)
            Next
            ' Shows or hides the other screens as the new options say.
            ShowWindows()
        End If
    End Sub

#End Region

#Region " Clocks "

    Private Sub tmrClocks_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClocks.Tick
        ' A period end stops both clocks, so on a tick where the period and shot clock end
        ' together only the EndOfPeriod sound plays.
        If hPeriodTime.Running AndAlso PeriodEnded() Then
            hPeriodTime.Stop()
            hShotClockTime.Stop()
            ' Counted up, the clock stops at the period length exactly.
            If hPeriodTime.Time > SBOptions.Time("PeriodLength") Then hPeriodTime.Time = SBOptions.Time("PeriodLength")
            PlaySound("EndOfPeriod")
        End If
        If hShotClockTime.Running AndAlso hShotClockTime.Time <= TimeSpan.Zero Then
            hShotClockTime.Stop()
            PlaySound("ShotClockExpiration")
            ' Only the period clock is stopped here; the shot clock already stopped above.
            If IsChecked("StopPeriodClockUponShotClockExpire") Then hPeriodTime.Stop()
        End If
        ' Each PlaySound stops the sound before it, so the last sound of a tick wins.
        If hTimeOut.Running AndAlso hTimeOut.Time <= TimeSpan.Zero Then
            EndTimeOut()
            PlaySound("EndOfTimeOut")
        End If
        ShowClocks()
    End Sub

    ''' <summary>
    ''' A period counted up ends at the period length; one counted down, at zero.
    ''' </summary>
    Private Function PeriodEnded() As Boolean
        ' With the default 8:00, down ends at 0:00 and up ends at 8:00 or later.
        If hPeriodTime.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Down Then
            Return hPeriodTime.Time <= TimeSpan.Zero
        End If
        Return hPeriodTime.Time >= SBOptions.Time("PeriodLength")
    End Function

    ''' <summary>
    ''' The period time display shows the timeout while one lasts, else the period clock or the
    ''' time of day.
    ''' </summary>
    Private Sub ShowClocks()
        Dim sPeriodTime As String
        If hTimeOut.Running Then
            sPeriodTime = FormatTime(hTimeOut)
        ElseIf m_bShowTimeOfDay Then
            ' "H:mm" gives a 24-hour clock without a leading zero, e.g. 9:05 or 21:05.
            sPeriodTime = Now.ToString("H:mm")
        Else
            sPeriodTime = FormatTime(hPeriodTime)
        End If
        SetOnAll("Text", sPeriodTime, "ledtPeriodTime")
        SetOnAll("Text", CStr(WholeSeconds(hShotClockTime)), "lednShotClock")
    End Sub

    ''' <summary>
    ''' Counting down, a part of a second shows as a whole second still to go.
    ''' </summary>
    Private Function WholeSeconds(ByVal hKeeper As MD.Timing.TimeKeeper) As Long
        ' E.g. 4.2 s shows 5 counting down and 4 counting up; counting down, 0.3 s still shows 1.
        If hKeeper.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Down Then
            Return Math.Ceiling(hKeeper.Time.TotalSeconds)
        End If
        Return Math.Floor(hKeeper.Time.TotalSeconds)
    End Function

    Private Function FormatTime(ByVal hKeeper As MD.Timing.TimeKeeper) As String
        Dim lSeconds As Long = WholeSeconds(hKeeper)
        ' Minutes are not padded or wrapped: 485 s gives "8:05" and 4500 s gives "75:00".
        Return (lSeconds \ 60) & ":" & (lSeconds Mod 60).ToString("00")
    End Function

    Private Sub PlaySound(ByVal sName As String, Optional ByVal bLoop As Boolean = False)
        ' Any sound playing is stopped first, so only one plays at a time.
        If m_oSound IsNot Nothing Then m_oSound.Stop()
        m_oSound = Nothing
        ' A missing file leaves m_oSound Nothing and plays nothing, so that sound is silent.
        If Not IO.File.Exists(SBOptions.Sound(sName)) Then Exit Sub
        m_oSound = New System.Media.SoundPlayer(SBOptions.Sound(sName))
        ' Play and PlayLooping return at once and the sound goes on in the background.
        If bLoop Then m_oSound.PlayLooping() Else m_oSound.Play()
    End Sub

#End Region

#Region " Windows and Options "

    ''' <summary>
    ''' The control screen and the shot clock screen show or hide as their options say.
    ''' </summary>
    Private Sub ShowWindows()
        ' Works on the default instances of the two forms.
        ShowWindow(frmController, "ShowControlScreen")
        ShowWindow(frmShotClock, "ShowShotClockScreen")
    End Sub

    Private Sub ShowWindow(ByVal oWindow As Form, ByVal sOption As String)
        ' Checked and already visible windows are left as they are.
        If Not IsChecked(sOption) Then
            oWindow.Hide()
        ElseIf Not oWindow.Visible Then
            oWindow.Show()
            ApplyOptions(oWindow)
            ' A window shown now takes its display texts and timeout label from this form, so it
            ' starts with the current game.
            For Each sName As String In m_sDisplays
                SetOn(oWindow, "Text", Controls(sName).Text, sName)
            Next
            SetOn(oWindow, "Visible", lblTimeout.Visible, "lblTimeout")
        End If
    End Sub

    ''' <summary>
    ''' Applies the options to the displays of a window; only the scoreboard takes the background.
    ''' </summary>
    Private Sub ApplyOptions(ByVal oWindow As Form)
        ' Options for the period clock and background are read only when the window is the
        ' scoreboard.
        If oWindow Is Me Then
            BackColor = SBOptions.Color("FormBackground")
            hPeriodTime.CountDirection = SBOptions.ClockDirection("ClockDirection")
        End If
        ' SetOn skips names a window lacks, so each window takes only the displays it has.
        SetOn(oWindow, "BackColor", SBOptions.Color("NumberBackground"), m_sDisplays)
        SetOn(oWindow, "DigitType", SBOptions.DigitType("DigitType"), m_sDisplays)
        SetOn(oWindow, "ForeColor", SBOptions.Color("Scores"), "lednScoreHome", "lednScoreVisitor")
        SetOn(oWindow, "ForeColor", SBOptions.Color("Period"), "lednPeriod", "lednTolH", "lednTolV")
        SetOn(oWindow, "ForeColor", SBOptions.Color("ShotClock"), "lednShotClock")
        SetOn(oWindow, "ForeColor", SBOptions.Color("PeriodTime"), "ledtPeriodTime")
        SetOn(oWindow, "ForeColor", SBOptions.Color("Text"), "lblTitle", "lblTeamNameHome", _
            "lblTeamNameVisitor", "lblPeriod", "lblShotClock", "lblTolHome", "lblTolVisitor", "lblCreatedBy")
        SetOn(oWindow, "BackColor", SBOptions.Color("SelectedElement"), "MyHighlight")
        ' The option name "SelectedThicknes" must be spelled the same as in LoadOptions; Val gives
        ' 0 for text that is no number.
        SetOn(oWindow, "Thickness", CLng(Val(SBOptions.Text("SelectedThicknes"))), "MyHighlight")
        SetOn(oWindow, "Text", SBOptions.Text("Title"), "lblTitle")
        SetOn(oWindow, "Text", SBOptions.Text("TeamNameHome"), "lblTeamNameHome")
        SetOn(oWindow, "Text", SBOptions.Text("TeamNameVisitor"), "lblTeamNameVisitor")
        SetOn(oWindow, "Text", SBOptions.Text("PeriodHalf"), "lblPeriod")
        SetOn(oWindow, "Text", SBOptions.Text("ShotClock"), "lblShotClock")
        SetOn(oWindow, "Text", SBOptions.Text("TOL"), "lblTolHome", "lblTolVisitor")
        ' LoadPicture gives Nothing when the file is missing, which clears the picture on the
        ' window.
        SetOn(oWindow, "Image", LoadPicture("TeamLogoHome"), "picTeamLogoHome")
        SetOn(oWindow, "Image", LoadPicture("TeamLogoVisitor"), "picTeamLogoVisitor")
        SetOn(oWindow, "Image", LoadPicture("ScoreboardPicture"), "picScoreboard")
        ' Only a top-level ShapeContainer1 is found; its rectangle borders follow the Text color.
        For Each oContainer As Microsoft.VisualBasic.PowerPacks.ShapeContainer In oWindow.Controls.Find("ShapeContainer1", False)
            For Each oShape As Microsoft.VisualBasic.PowerPacks.RectangleShape In oContainer.Shapes
                oShape.BorderColor = SBOptions.Color("Text")
            Next
            oContainer.Invalidate()
        Next
        oWindow.Invalidate(True)
        ' New texts need new font sizes.
        If oWindow Is Me Then RefreshFonts()
    End Sub

    Private Function LoadPicture(ByVal sName As String) As Image
        ' An empty or missing path gives Nothing.
        If Not IO.File.Exists(SBOptions.Picture(sName)) Then Return Nothing
        ' Each call loads a new Image, so each window gets its own copy.
        Return Image.FromFile(SBOptions.Picture(sName))
    End Function

    ''' <summary>
    ''' Sets a property of the named controls on every open window that has them.
    ''' </summary>
    Private Sub SetOnAll(ByVal sProperty As String, ByVal oValue As Object, ByVal ParamArray sNames() As String)
        ' Reaches every open form, including dialogs, which are skipped unless they have the named
        ' controls.
        For Each oWindow As Form In Application.OpenForms
            SetOn(oWindow, sProperty, oValue, sNames)
        Next
    End Sub

    ''' <summary>
    ''' CallByName sets the property late-bound, so a wrong property name or value type shows only
    ''' at run time; Find with False looks at top-level controls only, so a display nested inside a
    ''' panel is not reached.
    ''' </summary>
    Private Sub SetOn(ByVal oWindow As Form, ByVal sProperty As String, ByVal oValue As Object, ByVal ParamArray sNames() As String)
        For Each sName As String In sNames
            For Each oControl As Control In oWindow.Controls.Find(sName, False)
                CallByName(oControl, sProperty, CallType.Let, oValue)
            Next
        Next
    End Sub

#End Region

End Class
