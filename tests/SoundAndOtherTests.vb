Imports ChronoTimer
''' <summary>
''' Jobs 7, 8 and 10: the Sound Settings and Other Settings pages.
''' </summary>
Public Class SoundAndOtherTests

    <Fact>
    Public Sub SoundChangedClearedAndPutBackAreSaved()
        Dim Options = FirstStart()
        Options.TabControl1.SelectedTab = Options.TabPage4
        Options.ssBuzzer.Sound = "/sounds/horn.wav"
        Options.ssClockWarning.Sound = "/sounds/bell.wav"
        ' FindButton takes the first Button inside the sound control whose text is "Clear"; if
        ' none matches, First throws and the test fails.
        FindButton(Options.ssEndOfPeriod, "Clear").PerformClick()
        ' Default puts ClockWarning.wav back in place of bell.wav, so the earlier change is not
        ' what gets saved.
        FindButton(Options.ssClockWarning, "Default").PerformClick()
        Options.btnOk.PerformClick()
        Assert.Equal("/sounds/horn.wav", Saved("Sound", "Buzzer"))
        Assert.Equal("ClockWarning.wav", Saved("Sound", "ClockWarning"))
        ' A cleared sound stays cleared at the next start.
        Options = Start()
        ' Start builds a new option store from the saved settings. A cleared sound loads as an
        ' empty string, not as the default file.
        Assert.Equal("", Options.ssEndOfPeriod.Sound)
        ' Cancel closes the second dialog without writing anything.
        Options.btnCancel.PerformClick()
    End Sub

    <Fact>
    Public Sub OtherSettingsAreSaved()
        Dim Options = FirstStart()
        Options.TabControl1.SelectedTab = Options.TabPage5
        ' A span of 1 minute 30 seconds is saved as the text "00:01:30".
        Options.tsClockLength.Time = New TimeSpan(0, 1, 30)
        Options.tsTitle.Text = "Final"
        Options.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Dots
        Options.cdsPeriodDirection.ClockDirectionSetting = MD.Timing.TimeKeeper.CountDirectionEnum.Up
        Click(Options.chkStartClockonReset)
        ' Each Click toggles its box. StartClockOnReset goes from unchecked to "1" and
        ' ShowDecimalUnderOneMinute from checked to "0", as the asserts below show.
        Click(Options.chkShowDecimalUnderOneMinute)
        Options.btnOk.PerformClick()
        Assert.Equal("00:01:30", Saved("Time", "ClockLength"))
        ' The warning time was not touched, yet OK still writes its five-second default.
        Assert.Equal("00:00:05", Saved("Time", "ClockWarning"))
        Assert.Equal("Final", Saved("Text", "Title"))
        Assert.Equal("Dots", Saved("DigitType", "DigitType"))
        Assert.Equal("Up", Saved("ClockDirection", "PeriodDirection"))
        Assert.Equal("1", Saved("Text", "StartClockOnReset"))
        Assert.Equal("0", Saved("Text", "ShowDecimalUnderOneMinute"))
    End Sub

    <Fact>
    Public Sub DisplayMessageEnablesItsTextAndDoNothingStoresNoFlag()
        Dim Options = FirstStart()
        Options.TabControl1.SelectedTab = Options.TabPage5
        ' Choosing Display Message enables the message text box straight away, before OK.
        Options.rbEndOfDurationDisplayMessage.PerformClick()
        Assert.True(Options.txtEndOfDurationMessageText.Enabled)
        Options.txtEndOfDurationMessageText.Text = "Time!"
        Options.btnOk.PerformClick()
        Assert.Equal("0", Saved("Text", "AutoResetUponEndOfClockDuration"))
        Assert.Equal("1", Saved("Text", "DisplayMessageAtEndOfClockDuration"))
        Assert.Equal("Time!", Saved("Text", "EndOfClockDurationMessage"))
        ' On the next start the saved flag selects Display Message again, so the text box is
        ' enabled without any click.
        Options = Start()
        Assert.True(Options.txtEndOfDurationMessageText.Enabled)
        Options.TabControl1.SelectedTab = Options.TabPage5
        ' Do Nothing disables the text box. Once saved, both flags are "0".
        Options.rbEndOfDurationNothing.PerformClick()
        Assert.False(Options.txtEndOfDurationMessageText.Enabled)
        Options.btnOk.PerformClick()
        Assert.Equal("0", Saved("Text", "AutoResetUponEndOfClockDuration"))
        Assert.Equal("0", Saved("Text", "DisplayMessageAtEndOfClockDuration"))
    End Sub

    <Fact>
    Public Sub AutoResetWinsWhenBothFlagsWereSaved()
        ' Both flags are written straight to the settings, with no FirstStart, so the dialog loads
        ' a pair the radio buttons cannot show together.
        SaveSetting("ChronoTimer", "Text", "AutoResetUponEndOfClockDuration", "1")
        SaveSetting("ChronoTimer", "Text", "DisplayMessageAtEndOfClockDuration", "1")
        Dim Options = Start()
        Assert.True(Options.rbEndOfDurationAutoResetStart.Checked)
        Assert.False(Options.txtEndOfDurationMessageText.Enabled)
        Options.btnOk.PerformClick()
        ' Only the auto-reset choice is saved back, so OK rewrites the message flag as "0".
        Assert.Equal("0", Saved("Text", "DisplayMessageAtEndOfClockDuration"))
    End Sub
End Class
