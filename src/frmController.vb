' Runs the operator's control panel for the scoreboard. Nearly every button, key and time-entry
' handler forwards straight to a method or property on frmScoreboard, and none of these handlers
' stores game values here. Load creates the stretch helper, the window-state object and the
' auto-size label helpers; SizeChanged depends on them and checks for Nothing because a resize can
' arrive before Load has finished. Entering a display element highlights it through MyHighlight,
' while entering any button or entry box clears the highlight. Closing through the window and
' closing through the Exit button both pass through frmScoreboard.CloseScoreboard.
Partial Class frmController

#Region " Class Variables & constants"

    ''' <summary>
    ''' Created in Load, so SizeChanged treats Nothing here as a sign that the layout has not been
    ''' recorded yet.
    ''' </summary>
    Private m_oStretch As MD.Common.Stretch
    ''' <summary>
    ''' Built in Load together with the application title and cWindowName. FormClosed checks it for
    ''' Nothing, but the F11 branch of KeyDown uses it directly and so relies on Load having run.
    ''' </summary>
    Private m_oWindowState As MD.Common.WindowState
    ''' <summary>
    ''' Created when the field is initialised, so it already exists for any resize; SizeChanged uses
    ''' it around the stretch step.
    ''' </summary>
    Private m_oCover As New MD.Common.RedrawCover(Me)

    Private Const cWindowName As String = "Control"

#End Region

#Region " Form Control Event Handlers "

    Private Sub btnStartStopClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmScoreboard.PeriodClockStartStop()
    End Sub

    Private Sub btnResetClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmScoreboard.PeriodClockReset()
    End Sub

    Private Sub btnSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Copies the time in the tsPeriodTime entry box onto the scoreboard's period clock; the
        ' entry box itself keeps its value.
        frmScoreboard.hPeriodTime.Time = tsPeriodTime.Time
    End Sub

    ''' <summary>
    ''' Fires only after FormClosing has let the close go ahead, so a cancelled close saves nothing.
    ''' The save happens whenever the object exists, regardless of what SaveWindowState() returned
    ''' in Load.
    ''' </summary>
    Private Sub frmController_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Save the window state if required
        If m_oWindowState IsNot Nothing Then m_oWindowState.Save()
    End Sub

    ''' <summary>
    ''' Keeps the buzzer sounding while the mouse button is held down; MouseUp below stops it.
    ''' </summary>
    Private Sub btnBuzzer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseDown
        frmScoreboard.BuzzerStart()
    End Sub

    Private Sub btnBuzzer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseUp
        frmScoreboard.BuzzerStop()
    End Sub

    Private Sub frmController_FormClosing( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.FormClosingEventArgs _
    ) Handles Me.FormClosing
        ' Hands this form's own closing arguments to the scoreboard, so any Cancel set there
        ' applies to this close.
        frmScoreboard.CloseScoreboard(e)
    End Sub

    Private Sub frmController_KeyDown( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs _
    ) Handles Me.KeyDown
        ' F11 is the only key handled here. Every other key goes to the scoreboard's KeyDown
        ' handler, so its shortcuts still work while this form has focus.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F11
                m_oWindowState.FlipFullScreen()
                ' Clears any highlight after the screen mode changes, in the same way SizeChanged
                ' does after a resize.
                MyHighlight.SelectedElement(Nothing, False)
            Case Else
                frmScoreboard.frmScoreboard_KeyDown(sender, e)
        End Select
    End Sub

    Private Sub shpOuter_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmController_KeyUp( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs _
    ) Handles Me.KeyUp
        ' Forwards KeyUp to match the KeyDown forwarding, so the scoreboard sees both halves of
        ' each key press.
        frmScoreboard.frmScoreboard_KeyUp(sender, e)
    End Sub

    Private Sub frmController_Load( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles MyBase.Load
        'Setup window stretching... only child controls on the
        '   resize form need to be added here.
        m_oStretch = New MD.Common.Stretch(Me, Nothing)
        ' Records the layout before any resize, giving the StretchProps calls in SizeChanged a
        ' starting point.
        m_oStretch.RecordProps()

        'Setup object to save window state
        m_oWindowState = New MD.Common.WindowState( _
            "Water Polo Scoreboard Pro", cWindowName, Me)
        'Load window state if needed
        If SaveWindowState() Then
            ' The saved window state is restored only when SaveWindowState() returns True;
            ' restoring it may resize the form while Load is still running.
            m_oWindowState.Load()
        End If

        ' The title label is given its own helper with True. The other three helpers each group a
        ' pair of labels and are passed False.
        Me.tasTitle = New MD.Common.TextAutoSize(True, lblTitle)
        Me.tasPeriod = New MD.Common.TextAutoSize(False, lblPeriod, lblShotClock)
        Me.tasTOL = New MD.Common.TextAutoSize(False, lblTolHome, lblTolVisitor)
        Me.tasTeamNames = New MD.Common.TextAutoSize(False, lblTeamNameHome, lblTeamNameVisitor)
    End Sub

    ''' <summary>
    ''' These are assigned at the end of Load, after m_oStretch. A resize during Load, for example
    ''' from m_oWindowState.Load, can therefore find the stretch helper set while these are still
    ''' Nothing, which is why SizeChanged checks tasPeriod separately.
    ''' </summary>
    Private tasTitle As MD.Common.TextAutoSize
    Private tasPeriod As MD.Common.TextAutoSize
    Private tasTOL As MD.Common.TextAutoSize
    Private tasTeamNames As MD.Common.TextAutoSize

    Private Sub btnTimeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeOut.Click
        ' The two time-out buttons map to separate scoreboard methods, TimeOut1Pressed and
        ' TimeOut2Pressed.
        frmScoreboard.TimeOut1Pressed()
    End Sub

    Private Sub btnTimeOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeOut2.Click
        frmScoreboard.TimeOut2Pressed()
    End Sub

    Private Sub frmController_SizeChanged( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles Me.SizeChanged
        'Ensure that stretch has already been setup
        If Not IsNothing(m_oStretch) Then
            'Don't redraw things on the form here...
            m_oCover.Cover()
            'Stretch window elements
            m_oStretch.StretchProps(Nothing)
            ' Cover and Uncover wrap only the StretchProps call. The highlight reset and the font
            ' refresh below run after the form is uncovered.
            m_oCover.Uncover()
            ' Drops the highlight once controls have moved to their stretched positions.
            MyHighlight.SelectedElement(Nothing, False)

            'Refresh the auto-sized label fonts
            If Not IsNothing(Me.tasPeriod) Then
                tasTitle.RefreshFont()
                tasPeriod.RefreshFont()
                tasTOL.RefreshFont()
                tasTeamNames.RefreshFont()
            End If
        End If
    End Sub

#End Region

#Region " Element Highlighting Code "

    Private Sub ledtPeriodTime_Enter( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    )
        MyHighlight.SelectedElement(CType( _
            sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednScoreHome_Enter( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    )
        MyHighlight.SelectedElement(CType( _
            sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednPeriod_Enter( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    )
        MyHighlight.SelectedElement(CType( _
            sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednScoreVisitor_Enter( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    )
        MyHighlight.SelectedElement(CType( _
            sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub btnScoreHomePlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomePlus1.Click
        frmScoreboard.ScoreHomePlus1()
    End Sub

    Private Sub btnScoreVisitorPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorPlus1.Click
        frmScoreboard.ScoreVisitorPlus1()
    End Sub

    Private Sub btnShotClockReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotClockReset.Click
        frmScoreboard.ShotClockReset()
    End Sub

    Private Sub btnShotClockReset2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotClockReset2.Click
        frmScoreboard.ShotClock2Reset()
    End Sub

    Private Sub btnPeriodPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodPlus1.Click
        frmScoreboard.PeriodPlus1()
    End Sub

    Private Sub btnPeriodMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodMinus1.Click
        frmScoreboard.PeriodMinus1()
    End Sub

    Private Sub btnShotClockSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotClockSet.Click
        ' Works the same way as the period Set button, but copies tsShotClock into the
        ' scoreboard's shot clock time.
        frmScoreboard.hShotClockTime.Time = tsShotClock.Time
    End Sub

    Private Sub btnTolHMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTolHMinus1.Click
        frmScoreboard.TolHomeMinus1()
    End Sub

    Private Sub btnTolVMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTolVMinus1.Click
        frmScoreboard.TolVisitorMinus1()
    End Sub

    Private Sub btnPeriodStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodStartStop.Click
        frmScoreboard.PeriodClockStartStop()
    End Sub

    Private Sub btnPeriodReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodReset.Click
        frmScoreboard.PeriodClockReset()
    End Sub

    Private Sub btnPeriodSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodSet.Click
        frmScoreboard.hPeriodTime.Time = tsPeriodTime.Time
    End Sub

    ''' <summary>
    ''' Shared Enter handler for the seven display elements. CType expects every sender to be a
    ''' Control, and False is passed here just as in every other SelectedElement call in this form.
    ''' </summary>
    Private Sub HighlightElement_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lednScoreVisitor.Enter, ledtPeriodTime.Enter, _
            lednScoreHome.Enter, lednPeriod.Enter, _
            lednTolH.Enter, lednTolV.Enter, lednShotClock.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    ''' <summary>
    ''' Every listed button and entry box clears the highlight when it gains focus, so moving focus
    ''' away from a display element to any of them removes its highlight.
    ''' </summary>
    Private Sub HighlightNothing_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles shpOuter.Enter, tsPeriodTime.Enter, _
        btnTolHMinus1.Enter, btnTolVMinus1.Enter, _
        btnScoreHomeMinus1.Enter, btnScoreHomePlus1.Enter, _
        btnScoreVisitorMinus1.Enter, btnScoreVisitorPlus1.Enter, _
        btnShotClockReset.Enter, btnShotClockReset2.Enter, _
        btnPeriodMinus1.Enter, btnPeriodStartStop.Enter, _
        btnPeriodPlus1.Enter, tsShotClock.Enter, btnShotClockSet.Enter, _
        btnPeriodReset.Enter, btnPeriodSet.Enter, _
        btnNewGame.Enter, btnExit.Enter, btnShotClockStartStop.Enter, _
        btnBuzzer.Enter, btnHelp.Enter, btnOptions.Enter, _
        btnTimeOut.Enter, btnTimeOut2.Enter, _
        btnTolHPlus1.Enter, btnTolVPlus1.Enter
        MyHighlight.SelectNothing()
    End Sub

    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) _
    Handles Me.PreviewKeyDown, _
            btnTimeOut.PreviewKeyDown, btnTimeOut2.PreviewKeyDown, _
            btnBuzzer.PreviewKeyDown, btnExit.PreviewKeyDown, _
            btnHelp.PreviewKeyDown, btnNewGame.PreviewKeyDown, _
            btnOptions.PreviewKeyDown, btnPeriodMinus1.PreviewKeyDown, _
            btnPeriodPlus1.PreviewKeyDown, btnPeriodReset.PreviewKeyDown, _
            btnPeriodSet.PreviewKeyDown, btnPeriodStartStop.PreviewKeyDown, _
            btnScoreHomeMinus1.PreviewKeyDown, btnScoreHomePlus1.PreviewKeyDown, _
            btnScoreVisitorMinus1.PreviewKeyDown, btnScoreVisitorPlus1.PreviewKeyDown, _
            btnShotClockReset.PreviewKeyDown, btnShotClockReset2.PreviewKeyDown, _
            btnShotClockSet.PreviewKeyDown, btnShotClockStartStop.PreviewKeyDown, _
            btnTolHMinus1.PreviewKeyDown, btnTolVMinus1.PreviewKeyDown, _
            btnTolHPlus1.PreviewKeyDown, btnTolVPlus1.PreviewKeyDown, _
            shpOuter.PreviewKeyDown
        ' Arrow keys normally move focus between controls. Setting IsInputKey delivers them to
        ' KeyDown instead, so they reach the key handling rather than shifting focus. Or evaluates
        ' all four comparisons, which gives the same result here as OrElse.
        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.IsInputKey = True
        End If
    End Sub

    Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click
        frmScoreboard.NewGameWithPrompt()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Builds UserClosing arguments with Cancel set to False, so the Exit button takes the same
        ' CloseScoreboard path as closing the window; no FormClosing event of this form is
        ' involved.
        frmScoreboard.CloseScoreboard(New System.Windows.Forms.FormClosingEventArgs(CloseReason.UserClosing, False))
    End Sub

    Private Sub btnShotClockStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotClockStartStop.Click
        frmScoreboard.ShotClockStartStop()
    End Sub

    Private Sub btnGameClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGameClock.Click
        ' Asks the scoreboard to switch its game clock; this form keeps no clock mode of its own.
        frmScoreboard.GameClockSwitch()
    End Sub

    Private Sub ledtPeriodTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ledtPeriodTime.Load

    End Sub

    Private Sub tsShotClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsShotClock.Load

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmScoreboard.ShowHelp()
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmScoreboard.ShowOptions()
    End Sub

#End Region

#Region " Custom Control Scale is used because of issues with Unit Shapes when scaling "

    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)

        ' Scales the shapes in ShapeContainer1 with the helper before the base call.
        MD.Common.CommonFunctions.ScaleShapes(ShapeContainer1, factor, specified)

        ' The base call then scales the form and its ordinary child controls; without it the
        ' normal automatic scaling of this form would not happen.
        MyBase.ScaleControl(factor, specified)

    End Sub

#End Region

    Private Sub btnTolHPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTolHPlus1.Click
        ' Time-out counts change per team through separate plus and minus scoreboard methods; the
        ' minus handlers appear earlier in this form.
        frmScoreboard.TolHomePlus1()
    End Sub

    Private Sub btnTolVPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTolVPlus1.Click
        frmScoreboard.TolVisitorPlus1()
    End Sub

    Private Sub btnScoreHomeMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomeMinus1.Click
        ' Score decrements go through the scoreboard in the same way as the plus-one buttons, one
        ' method per team.
        frmScoreboard.ScoreHomeMinus1()
    End Sub

    Private Sub btnScoreVisitorMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorMinus1.Click
        frmScoreboard.ScoreVisitorMinus1()
    End Sub

    Private Sub btnBuzzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuzzer.Click

    End Sub
End Class
