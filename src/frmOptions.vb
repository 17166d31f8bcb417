' Shows an options dialog that edits a working copy of the scoreboard options and commits it only
' when OK is chosen. On load it copies modScoreboard.SBOptions into PageOptionStore, registers the
' key and color selectors with the transfer helpers, and fills every other control from the copy.
' Each control's change or click handler writes its new value back into the copy. When the form
' closes with DialogResult OK, the copy is copied back into SBOptions and saved to the registry
' under "ChronoTimer"; on any other result the edits are dropped.
Imports MD.LED
Imports MD.Options
Imports MD
Imports MD.Timing
Friend Class frmOptions

    ''' <summary>
    ''' Holds this dialog's working copy of the options. Every handler reads or writes here, so
    ''' SBOptions is untouched until the form closes with OK.
    ''' </summary>
    Private PageOptionStore As New OptionStore
    ''' <summary>
    ''' KeyT and ColorT are built around the same PageOptionStore instance during field
    ''' initialization, which runs before Load. They therefore see the values that Load later copies
    ''' into that same object.
    ''' </summary>
    Private KeyT As New KeyTransfer(PageOptionStore)
    Private ColorT As New ColorTransfer(PageOptionStore)

    ''' <summary>
    ''' Only an OK result commits the copy and persists it. Cancel, or closing the window any other
    ''' way, leaves SBOptions unchanged.
    ''' </summary>
    Private Sub frmOptions_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            modScoreboard.SBOptions.Copy(PageOptionStore)
            modScoreboard.SBOptions.SaveToRegistry("ChronoTimer")
        End If
        ' Disposing on close means this instance cannot be shown again after it closes.
        Me.Dispose()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This copy must come before any control is filled from the store; otherwise the controls
        ' would show the store's initial state instead of the current options.
        PageOptionStore.Copy(modScoreboard.SBOptions)

        ' Each selector is paired with its option key before LoadFromStore runs, so the single
        ' load call can fill every registered selector.
        KeyT.AddKeySelect(ksClearShotClock, "ClearShotClock")
        KeyT.AddKeySelect(ksStartStopShotClock, "StartStopClock")
        KeyT.AddKeySelect(ksResetShotClock, "ResetShotClock")
        KeyT.AddKeySelect(ksBuzzer, "Buzzer")
        KeyT.LoadFromStore("")

        ColorT.AddColorSelect(csFormBackground, "FormBackground")
        ColorT.AddColorSelect(csText, "Text")
        ColorT.AddColorSelect(csPeriodTime, "PeriodTime")
        ColorT.AddColorSelect(csSelectedElement, "SelectedElement")
        ColorT.LoadFromStore("")

        ' This key string must match the one written in udSelectedThickness_ValueChanged exactly,
        ' or the value read here and the value saved would be different options.
        udSelectedThickness.Value = PageOptionStore.Text("SelectedThicknes")

        ssBuzzer.Sound = PageOptionStore.Sound("Buzzer")
        ssEndOfPeriod.Sound = PageOptionStore.Sound("EndOfPeriod")
        ssClockWarning.Sound = PageOptionStore.Sound("ClockWarning")

        tsClockLength.Time = PageOptionStore.Time("ClockLength")
        tsClockWarning.Time = PageOptionStore.Time("ClockWarning")
        tsTitle.Text = PageOptionStore.Text("Title")

        ' Check states are stored as integer text, so CInt maps the stored value straight onto
        ' CheckState (0 Unchecked, 1 Checked, 2 Indeterminate).
        chkShowControlScreen.CheckState = CInt(PageOptionStore.Text("ShowControlScreen"))
        chkStartClockonReset.CheckState = CInt(PageOptionStore.Text("StartClockOnReset"))
        chkShowDecimalUnderOneMinute.CheckState = CInt(PageOptionStore.Text("ShowDecimalUnderOneMinute"))

        chkSaveWindowState.CheckState = CInt(PageOptionStore.Text("SaveWindowState"))

        ' The radio choice is derived from two 1/0 flags, and auto-reset wins if both are set.
        ' Setting Checked here raises CheckedChanged, which calls StoreEndOfDurationOption and
        ' rewrites both flags from the radios. For example, stored flags 1 and 1 become 1 and 0.
        If CDbl(PageOptionStore.Text("AutoResetUponEndOfClockDuration")) = 1 Then
            rbEndOfDurationAutoResetStart.Checked = True
        ElseIf CDbl(PageOptionStore.Text("DisplayMessageAtEndOfClockDuration")) = 1 Then
            rbEndOfDurationDisplayMessage.Checked = True
        Else
            rbEndOfDurationNothing.Checked = True
        End If
        txtEndOfDurationMessageText.Text = PageOptionStore.Text("EndOfClockDurationMessage")
        ' This call is needed because the text box is otherwise refreshed only when the
        ' display-message radio changes. If that radio stays unchecked through Load, no event
        ' would set the box's enabled state.
        UpdateEndOfDurationMessageTextbox()

        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")

        cdsPeriodDirection.ClockDirectionSetting = PageOptionStore.ClockDirection("PeriodDirection")
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnResetKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetKeys.Click
        If MsgBox("Are you sure you want to reset all keys?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Reset All Keys?") = MsgBoxResult.Yes Then
            ' Defaults are written into the working copy only, so a later Cancel still discards
            ' the reset.
            KeyT.LoadFromDefaults("")
        End If


    End Sub

    Private Sub btnResetColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetColors.Click
        If MsgBox("Are you sure you want to reset all colors?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Reset All Colors?") = MsgBoxResult.Yes Then
            ColorT.LoadFromDefaults("")
        End If
    End Sub

    Private Sub udSelectedThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSelectedThickness.ValueChanged
        ' The spinner's numeric value is stored through the text-valued accessor, matching how
        ' Load reads it back.
        PageOptionStore.Text("SelectedThicknes") = udSelectedThickness.Value
    End Sub

    Private Sub ssBuzzer_SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String) Handles ssBuzzer.SoundChanged
        PageOptionStore.Sound("Buzzer") = NewSound
    End Sub

    Private Sub ssEndOfPeriod_DefaultClicked(ByRef sender As MD.Options.SoundSelect) Handles ssEndOfPeriod.DefaultClicked
        ' Takes the default from the store and puts it into the control. The store is then updated
        ' only if the control raises SoundChanged.
        ssEndOfPeriod.Sound = PageOptionStore.SoundDefault("EndOfPeriod")
    End Sub

    Private Sub ssEndOfPeriod_SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String) Handles ssEndOfPeriod.SoundChanged
        PageOptionStore.Sound("EndOfPeriod") = NewSound
    End Sub

    Private Sub ssBuzzer_DefaultClicked(ByRef sender As MD.Options.SoundSelect) Handles ssBuzzer.DefaultClicked
        ssBuzzer.Sound = PageOptionStore.SoundDefault("Buzzer")
    End Sub

    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As LEDTypeEnum) Handles dsDigitType.DigitTypeChanged
        PageOptionStore.DigitType("DigitType") = NewSetting
    End Sub

    Private Sub chkShowControlScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.Click
        ' Only a change to checked triggers the registration check. If feature 1053 is disabled,
        ' the box is unchecked again before storing, so this handler never records Checked for a
        ' disabled feature.
        If chkShowControlScreen.CheckState = CheckState.Checked Then
            If modScoreboard.MyReg.FeatureEnable(1053, "Control Screen") = MD.Registration.RegMain.FeatureStateReturn.Disable Then
                chkShowControlScreen.CheckState = CheckState.Unchecked
            End If
        End If
        PageOptionStore.Text("ShowControlScreen") = CInt(chkShowControlScreen.CheckState)
    End Sub

    Private Sub tsClockLength_TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsClockLength.TimeChanged
        PageOptionStore.Time("ClockLength") = NewTime
    End Sub

    Private Sub chkStartClockonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartClockonReset.Click
        PageOptionStore.Text("StartClockOnReset") = CInt(chkStartClockonReset.CheckState)
    End Sub

    Private Sub tsTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTitle.Load

    End Sub

    Private Sub tsTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTitle.TextChanged
        PageOptionStore.Text("Title") = tsTitle.Text
    End Sub

    Private Sub tsClockWarning_TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsClockWarning.TimeChanged
        PageOptionStore.Time("ClockWarning") = NewTime
    End Sub

    Private Sub ssClockWarning_DefaultClicked(ByRef sender As SoundSelect) Handles ssClockWarning.DefaultClicked
        ssClockWarning.Sound = PageOptionStore.SoundDefault("ClockWarning")
    End Sub

    Private Sub ssClockWarning_SoundChanged(ByRef sender As MD.Options.SoundSelect, ByVal NewSound As String) Handles ssClockWarning.SoundChanged
        PageOptionStore.Sound("ClockWarning") = NewSound
    End Sub

    Private Sub cdsPeriodDirection_ClockDirectionChanged(ByRef sender As MD.Options.ClockDirectionSelect, ByVal NewSetting As MD.Timing.TimeKeeper.CountDirectionEnum) Handles cdsPeriodDirection.ClockDirectionChanged
        PageOptionStore.ClockDirection("PeriodDirection") = NewSetting
    End Sub

    Private Sub chkShowDecimalUnderOneMinute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDecimalUnderOneMinute.Click
        PageOptionStore.Text("ShowDecimalUnderOneMinute") = CInt(chkShowDecimalUnderOneMinute.CheckState)
    End Sub

    ''' <summary>
    ''' Any result other than Cancel prints. The chosen printer settings are used with landscape
    ''' forced, and only the client area of the form is captured.
    ''' </summary>
    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintForm.Click
        If PrintDialog1.ShowDialog(Me) <> System.Windows.Forms.DialogResult.Cancel Then
            PrintForm1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
            PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

        End If
    End Sub

    ''' <summary>
    ''' All three radios call StoreEndOfDurationOption. The handlers fire for both the radio being
    ''' unchecked and the one being checked, and each call writes both flags.
    ''' </summary>
    Private Sub rbEndOfDurationNothing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbEndOfDurationNothing.CheckedChanged
        StoreEndOfDurationOption()
    End Sub

    ''' <summary>
    ''' The flags mirror the radios. Auto-reset gives 1 and 0, display message gives 0 and 1, and
    ''' "nothing" gives 0 and 0, which Load reads back as the third choice.
    ''' </summary>
    Private Sub StoreEndOfDurationOption()
        PageOptionStore.Text("AutoResetUponEndOfClockDuration") = BooleanToOneOrZero(rbEndOfDurationAutoResetStart.Checked)
        PageOptionStore.Text("DisplayMessageAtEndOfClockDuration") = BooleanToOneOrZero(rbEndOfDurationDisplayMessage.Checked)
    End Sub

    Private Sub UpdateEndOfDurationMessageTextbox()
        ' The message text can be edited only while the display-message option is selected.
        txtEndOfDurationMessageText.Enabled = rbEndOfDurationDisplayMessage.Checked
    End Sub
    ''' <summary>
    ''' Converts a Boolean to 1 or 0 so the flags match Load, which treats a value of 1 as set.
    ''' </summary>
    Private Function BooleanToOneOrZero(ByVal TheBoolean As Boolean) As Long
        If TheBoolean Then
            Return 1
        Else
            Return 0
        End If
    End Function
    Private Sub rbEndOfDurationAutoResetStart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbEndOfDurationAutoResetStart.CheckedChanged
        StoreEndOfDurationOption()
    End Sub

    Private Sub rbEndOfDurationDisplayMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbEndOfDurationDisplayMessage.CheckedChanged
        ' Unlike the other two radios, this one also toggles the message text box, because only
        ' its state decides whether the box is enabled.
        StoreEndOfDurationOption()
        UpdateEndOfDurationMessageTextbox()
    End Sub

    Private Sub txtEndOfDurationMessageText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndOfDurationMessageText.TextChanged
        ' The message is stored on every edit, whichever end-of-duration option is selected.
        PageOptionStore.Text("EndOfClockDurationMessage") = txtEndOfDurationMessageText.Text
    End Sub

    Private Sub chkSaveWindowState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveWindowState.Click
        ' Like the other check boxes, the state is stored as its integer value so Load can restore
        ' it with CInt.
        PageOptionStore.Text("SaveWindowState") = CInt(chkSaveWindowState.CheckState)
    End Sub
End Class
