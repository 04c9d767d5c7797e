' Runs the options dialog. It lets the user edit a private copy of the global SBOptions store and
' commits that copy only when the dialog ends with OK. Load copies SBOptions into PageOptionStore
' and registers the key and color select controls with KeyT and ColorT. It then fills every other
' control from the store by string key. Each change or click handler writes its control's new
' value straight back to PageOptionStore under the same key string used in Load, so the two
' spellings must stay identical. On FormClosed with OK, the copy replaces SBOptions and is saved
' to the registry; any other close leaves SBOptions untouched.
Imports MD

Friend Class frmOptions
    ''' <summary>
    ''' Working copy that every control on the page edits; it is thrown away unless the dialog
    ''' closes with OK.
    ''' </summary>
    Dim PageOptionStore As New MD.Options.OptionStore
    ''' <summary>
    ''' KeyT and ColorT are built with PageOptionStore at field initialisation, so they read and
    ''' write the same store as the handlers below.
    ''' </summary>
    Dim KeyT As New MD.Options.KeyTransfer(PageOptionStore)
    Dim ColorT As New MD.Options.ColorTransfer(PageOptionStore)

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub tsTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTitle.Load

    End Sub

    ''' <summary>
    ''' Runs after every close, whichever button or the title-bar box caused it. Only DialogResult
    ''' OK, set in btnOk_Click, commits the edits.
    ''' </summary>
    Private Sub frmOptions_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The copy must come before the save, since SaveToRegistry persists SBOptions, not
            ' PageOptionStore.
            SBOptions.Copy(PageOptionStore)
            SBOptions.SaveToRegistry("Water Polo Scoreboard Pro")
        End If
        ' After Dispose the instance cannot be shown again, so each opening of the dialog needs a
        ' new frmOptions.
        Me.Dispose()
    End Sub

    Private Sub frmOptions_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Must run first: every LoadFromStore call and control assignment below reads
        ' PageOptionStore, which is still empty of settings until this copy.
        PageOptionStore.Copy(SBOptions) 'Copy the old setting to the new store. This can be discarded by the user.

        'Transfer the keys to / from the option store
        KeyT.AddKeySelect(ksStartStopClock, "StartStopClock")
        ' Each control is paired with the store key it edits. LoadFromStore is called only after
        ' all sixteen pairs are added, so each registered control gets its stored key.
        KeyT.AddKeySelect(ksResetClock, "ResetClock")
        KeyT.AddKeySelect(ksResetShotClock, "ResetShotClock")
        KeyT.AddKeySelect(ksResetShotClock2, "ResetShotClock2")
        KeyT.AddKeySelect(ksStartStopShotClock, "StartStopShotClock")
        KeyT.AddKeySelect(ksGameClockSwitch, "GameClockSwitch")
        KeyT.AddKeySelect(ksBuzzer, "Buzzer")
        KeyT.AddKeySelect(ksClearValue, "ClearValue")
        KeyT.AddKeySelect(ksHomeScorePlus1, "HomeScorePlus1")
        KeyT.AddKeySelect(ksHomeTOLMinus1, "HomeTOLMinus1")
        KeyT.AddKeySelect(ksVisitorScorePlus1, "VisitorScorePlus1")
        KeyT.AddKeySelect(ksVisitorTOLMinus1, "VisitorTOLMinus1")
        KeyT.AddKeySelect(ksPeriodPlus1, "PeriodPlus1")
        KeyT.AddKeySelect(ksNewGame, "NewGame")
        KeyT.AddKeySelect(ksTimeOut, "TimeOut")
        KeyT.AddKeySelect(ksTimeOut2, "TimeOut2")
        KeyT.LoadFromStore("") 'Load the keys into the keyselectcontrols

        'Transfer the colors to / from the option store
        ColorT.AddColorSelect(csFormBackground, "FormBackground")
        ' Same pattern as the keys: eight color controls are paired with store keys, then filled
        ' in one LoadFromStore call.
        ColorT.AddColorSelect(csNumberBackground, "NumberBackground")
        ColorT.AddColorSelect(csShotClockTime, "ShotClock")
        ColorT.AddColorSelect(csPeriod, "Period")
        ColorT.AddColorSelect(csScores, "Scores")
        ColorT.AddColorSelect(csText, "Text")
        ColorT.AddColorSelect(csPeriodTime, "PeriodTime")
        ColorT.AddColorSelect(csSelectedElement, "SelectedElement")
        ColorT.LoadFromStore("") 'Load the colors into the colorselect controls

        'Load misc settings
        udSelectedThickness.Value = PageOptionStore.Text("SelectedThicknes")

        ' Assigning Text can raise TextChanged, whose handler stores the same text again; the
        ' round trip leaves the store's content unchanged.
        tsTeamNameHome.Text = PageOptionStore.Text("TeamNameHome")
        tsTeamNameVisitor.Text = PageOptionStore.Text("TeamNameVisitor")

        psTeamLogoHome.Picture = PageOptionStore.Picture("TeamLogoHome")
        psTeamLogoVisitor.Picture = PageOptionStore.Picture("TeamLogoVisitor")

        psScoreboard.Picture = PageOptionStore.Picture("ScoreboardPicture")

        udTOLsPerGame.Value = PageOptionStore.Text("TOLsPerGame")

        ssBuzzer.Sound = PageOptionStore.Sound("Buzzer")
        ssEndOfPeriod.Sound = PageOptionStore.Sound("EndOfPeriod")
        ssShotClockExpiration.Sound = PageOptionStore.Sound("ShotClockExpiration")
        ssEndOfTimeout.Sound = PageOptionStore.Sound("EndOfTimeOut")

        tsTitle.Text = PageOptionStore.Text("Title")
        tsPeriodHalf.Text = PageOptionStore.Text("PeriodHalf")
        tsPeriodLength.Time = PageOptionStore.Time("PeriodLength")
        tsShotClockLength.Time = PageOptionStore.Time("ShotClockLength")
        tsShotClockLength2.Time = PageOptionStore.Time("ShotClockLength2")

        tsShotClock.Text = PageOptionStore.Text("ShotClock")
        tsTOL.Text = PageOptionStore.Text("TOL")

        ' The stored value is converted implicitly to CheckState (0 unchecked, 1 checked, 2
        ' indeterminate). Setting CheckState from code does not raise Click, so these assignments
        ' never trigger the Click handlers' write-back or the feature check.
        chkShowControlScreen.CheckState = PageOptionStore.Text("ShowControlScreen")
        chkShowShotClockScreen.CheckState = PageOptionStore.Text("ShowShotClockScreen")

        chkStopPeriodClockUponShotClockExpire.CheckState = PageOptionStore.Text("StopPeriodClockUponShotClockExpire")
        chkSaveWindowState.CheckState = PageOptionStore.Text("SaveWindowState")
        ' DigitType and ClockDirection use typed store accessors, so the controls receive enum
        ' values rather than text.
        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")

        dirClockDirection.ClockDirectionSetting = PageOptionStore.ClockDirection("ClockDirection")

        ' Both timeout lengths come back as TimeSpan through the Time accessor, like the period
        ' and shot clock lengths above.
        tsTimeOutLength.Time = PageOptionStore.Time("TimeOutLength")
        tsTimeOut2Length.Time = PageOptionStore.Time("TimeOut2Length")

    End Sub

    ''' <summary>
    ''' Resets only the three label texts, not the title or team names. Each assignment raises
    ''' TextChanged, whose handler copies the default into PageOptionStore, so the reset reaches the
    ''' store without code here.
    ''' </summary>
    Private Sub btnResetAllText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAllText.Click
        If MsgBox("Are you sure you want to reset all text?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset All Text?") = MsgBoxResult.Yes Then

            tsPeriodHalf.Text = "Period"
            tsShotClock.Text = "Shot Clock"
            tsTOL.Text = "T.O.L."

        End If
    End Sub

    ''' <summary>
    ''' Click fires after the checkbox has toggled, so CheckState already holds the user's new
    ''' choice. The enum is stored through the Text accessor, the same key Load converts back.
    ''' </summary>
    Private Sub chkSaveWindowState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveWindowState.Click
        PageOptionStore.Text("SaveWindowState") = chkSaveWindowState.CheckState
    End Sub

    Private Sub tsPeriodHalf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPeriodHalf.TextChanged
        PageOptionStore.Text("PeriodHalf") = tsPeriodHalf.Text
    End Sub

    Private Sub tsShotClock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsShotClock.TextChanged
        PageOptionStore.Text("ShotClock") = tsShotClock.Text
    End Sub

    Private Sub tsTOL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTOL.TextChanged
        PageOptionStore.Text("TOL") = tsTOL.Text
    End Sub

    ''' <summary>
    ''' Writes only the control. PageOptionStore changes in this dialog only through the matching
    ''' SoundChanged handler.
    ''' </summary>
    Private Sub ssEndOfTimeout_DefaultClicked(ByRef sender As MD.Options.SoundSelect) Handles ssEndOfTimeout.DefaultClicked
        ssEndOfTimeout.Sound = PageOptionStore.SoundDefault("EndOfTimeOut")
    End Sub

    Private Sub ssEndOfTimeout_SoundChanged(ByRef sender As MD.Options.SoundSelect, ByVal NewSound As String) Handles ssEndOfTimeout.SoundChanged
        PageOptionStore.Sound("EndOfTimeOut") = NewSound
    End Sub

    ''' <summary>
    ''' The TimeSpan from the control is stored unchanged under the key Load reads it from.
    ''' </summary>
    Private Sub tsTimeOutLength_TimeChanged(ByRef sender As MD.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsTimeOutLength.TimeChanged
        PageOptionStore.Time("TimeOutLength") = NewTime
    End Sub

    Private Sub tsTimeOut2Length_TimeChanged(ByRef sender As MD.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsTimeOut2Length.TimeChanged
        PageOptionStore.Time("TimeOut2Length") = NewTime
    End Sub

    Private Sub dirClockDirection_ClockDirectionChanged(ByRef sender As MD.Options.ClockDirectionSelect, ByVal NewSetting As MD.Timing.TimeKeeper.CountDirectionEnum) Handles dirClockDirection.ClockDirectionChanged
        PageOptionStore.ClockDirection("ClockDirection") = NewSetting
    End Sub

    ''' <summary>
    ''' Cancel makes FormClosed skip the commit, so every edit made to PageOptionStore is discarded.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks first because the defaults overwrite every key control at once. Only a Yes answer
    ''' reloads them.
    ''' </summary>
    Private Sub btnResetKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetKeys.Click
        If MsgBox("Are you sure you want to reset all keys?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset All Keys?") = MsgBoxResult.Yes Then
            KeyT.LoadFromDefaults("") 'Load the defaults into the keyselectcontrols
        End If
    End Sub

    Private Sub btnResetColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetColors.Click
        If MsgBox("Are you sure you want to reset all colors?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset All Colors?") = MsgBoxResult.Yes Then
            ColorT.LoadFromDefaults("") 'Load the defaults into the colorselect controls
        End If
    End Sub

    ''' <summary>
    ''' The Decimal from the control is kept through the Text accessor under the same key Load
    ''' reads, so the two spellings must match exactly.
    ''' </summary>
    Private Sub udSelectedThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSelectedThickness.ValueChanged
        PageOptionStore.Text("SelectedThicknes") = udSelectedThickness.Value
    End Sub

    Private Sub tsTeamNameHome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTeamNameHome.TextChanged
        PageOptionStore.Text("TeamNameHome") = tsTeamNameHome.Text
    End Sub

    Private Sub tsTeamNameVisitor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTeamNameVisitor.TextChanged
        PageOptionStore.Text("TeamNameVisitor") = tsTeamNameVisitor.Text
    End Sub

    ''' <summary>
    ''' Both logo controls pass the chosen picture as a string, stored under the key Load reads back
    ''' into the same control.
    ''' </summary>
    Private Sub psTeamLogoHome_PictureChanged(ByRef sender As MD.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoHome.PictureChanged
        PageOptionStore.Picture("TeamLogoHome") = NewPicture
    End Sub

    Private Sub psTeamLogoVisitor_PictureChanged(ByRef sender As MD.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoVisitor.PictureChanged
        PageOptionStore.Picture("TeamLogoVisitor") = NewPicture
    End Sub

    Private Sub ssBuzzer_SoundChanged(ByRef sender As MD.Options.SoundSelect, ByVal NewSound As String) Handles ssBuzzer.SoundChanged
        PageOptionStore.Sound("Buzzer") = NewSound
    End Sub

    Private Sub ssEndOfPeriod_SoundChanged(ByRef sender As MD.Options.SoundSelect, ByVal NewSound As String) Handles ssEndOfPeriod.SoundChanged
        PageOptionStore.Sound("EndOfPeriod") = NewSound
    End Sub

    ''' <summary>
    ''' As with the other DefaultClicked handlers, only the control is reset here. The store follows
    ''' through ssBuzzer_SoundChanged.
    ''' </summary>
    Private Sub ssBuzzer_DefaultClicked(ByRef sender As MD.Options.SoundSelect) Handles ssBuzzer.DefaultClicked
        ssBuzzer.Sound = PageOptionStore.SoundDefault("Buzzer")
    End Sub

    Private Sub ssEndOfPeriod_DefaultClicked(ByRef sender As MD.Options.SoundSelect) Handles ssEndOfPeriod.DefaultClicked
        ssEndOfPeriod.Sound = PageOptionStore.SoundDefault("EndOfPeriod")
    End Sub

    Private Sub tsTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTitle.TextChanged
        PageOptionStore.Text("Title") = tsTitle.Text
    End Sub

    ''' <summary>
    ''' The LEDTypeEnum value is stored through the DigitType accessor, matching the one Load reads
    ''' with.
    ''' </summary>
    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As MD.Options.DigitTypeSelect, ByVal NewSetting As MD.LED.LEDTypeEnum) Handles dsDigitType.DigitTypeChanged
        PageOptionStore.DigitType("DigitType") = NewSetting
    End Sub

    Private Sub tsPeriodLength_TimeChanged(ByRef sender As MD.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsPeriodLength.TimeChanged
        PageOptionStore.Time("PeriodLength") = NewTime
    End Sub

    ''' <summary>
    ''' Only a change to Checked asks MyReg; unchecking never does. For example, if the user ticks
    ''' the box and FeatureEnable returns Disable, the box is forced back to Unchecked. The store
    ''' then records Unchecked (0) instead of Checked (1).
    ''' </summary>
    Private Sub chkShowControlScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.Click
        If chkShowControlScreen.CheckState = CheckState.Checked Then
            If MyReg.FeatureEnable(1036, "Control Screen") = MD.Registration.RegMain.FeatureStateReturn.Disable Then
                chkShowControlScreen.CheckState = CheckState.Unchecked
            End If
        End If
        ' This runs in every case, so the store always ends up with whatever state the box shows
        ' after the feature check.
        PageOptionStore.Text("ShowControlScreen") = chkShowControlScreen.CheckState
    End Sub

    Private Sub ksBuzzer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ksBuzzer.Load

    End Sub

    Private Sub psScoreboard_PictureChanged(ByRef sender As MD.Options.PictureSelect, ByVal NewPicture As String) Handles psScoreboard.PictureChanged
        PageOptionStore.Picture("ScoreboardPicture") = NewPicture

    End Sub

    Private Sub tsShotClockLength_TimeChanged(ByRef sender As MD.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsShotClockLength.TimeChanged
        PageOptionStore.Time("ShotClockLength") = NewTime
    End Sub

    Private Sub tsShotClockLength2_TimeChanged(ByRef sender As MD.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsShotClockLength2.TimeChanged
        PageOptionStore.Time("ShotClockLength2") = NewTime
    End Sub

    ''' <summary>
    ''' Like the thickness value, the Decimal count is stored through the Text accessor under the
    ''' key Load reads back.
    ''' </summary>
    Private Sub udTOLsPerGame_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTOLsPerGame.ValueChanged
        PageOptionStore.Text("TOLsPerGame") = udTOLsPerGame.Value
    End Sub

    ''' <summary>
    ''' Same gate as the control screen option: ticking the box is undone when FeatureEnable returns
    ''' Disable for this feature name, and the resulting state is stored.
    ''' </summary>
    Private Sub chkShowShotClockScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowShotClockScreen.Click
        If chkShowShotClockScreen.CheckState = CheckState.Checked Then
            If MyReg.FeatureEnable(1036, "Shot Clock Screen") = MD.Registration.RegMain.FeatureStateReturn.Disable Then
                chkShowShotClockScreen.CheckState = CheckState.Unchecked
            End If
        End If
        PageOptionStore.Text("ShowShotClockScreen") = chkShowShotClockScreen.CheckState
    End Sub

    ''' <summary>
    ''' No feature check applies here; the toggled state is stored directly.
    ''' </summary>
    Private Sub chkStopPeriodClockUponShotClockExpire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStopPeriodClockUponShotClockExpire.Click
        PageOptionStore.Text("StopPeriodClockUponShotClockExpire") = chkStopPeriodClockUponShotClockExpire.CheckState
    End Sub

    ''' <summary>
    ''' Only the control is reset; PageOptionStore picks up the default through
    ''' ssShotClockExpiration_SoundChanged.
    ''' </summary>
    Private Sub ssShotClockExpiration_DefaultClicked(ByRef sender As MD.Options.SoundSelect) Handles ssShotClockExpiration.DefaultClicked
        ssShotClockExpiration.Sound = PageOptionStore.SoundDefault("ShotClockExpiration")
    End Sub

    Private Sub ssShotClockExpiration_SoundChanged(ByRef sender As MD.Options.SoundSelect, ByVal NewSound As String) Handles ssShotClockExpiration.SoundChanged
        PageOptionStore.Sound("ShotClockExpiration") = NewSound
    End Sub

    Private Sub ksVisitorScorePlus2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ksHomeScorePlus2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ksHomeTOLMinus1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ksHomeTOLMinus1.Load

    End Sub

    Private Sub ksNewGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ksNewGame.Load

    End Sub

    Private Sub ksNoPoss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ksPeriodPlus1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ksPeriodPlus1.Load

    End Sub

    Private Sub ksVisitorTOLMinus1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ksVisitorTOLMinus1.Load

    End Sub

    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintForm.Click
        ' Cancelling the printer dialog abandons printing before any settings are touched.
        If PrintDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        PrintForm1.PrinterSettings = PrintDialog1.PrinterSettings
        ' Set after the user's settings are assigned, so the page is always landscape whatever
        ' orientation was picked in the dialog.
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        ' Prints the form's client area only, without its title bar and borders.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub
End Class
