Imports ChronoTimer
''' <summary>
''' Jobs 1 and 11: the start shows the saved options or the defaults; OK keeps, Cancel discards.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheDefaults()
        ' FirstStart clears the saved settings, so every value below is a built-in default.
        Dim Options = FirstStart()
        Assert.Equal(Keys.Space, Options.ksStartStopShotClock.KeyCode)
        Assert.Equal(Color.Black.ToArgb(), Options.csFormBackground.SelectedColor.ToArgb())
        ' NumericUpDown.Value is a Decimal, hence 2D.
        Assert.Equal(2D, Options.udSelectedThickness.Value)
        Assert.Equal("Buzzer.wav", Options.ssBuzzer.Sound)
        Assert.Equal(New TimeSpan(0, 0, 5), Options.tsClockWarning.Time)
        Assert.Equal(MD.Timing.TimeKeeper.CountDirectionEnum.Down, Options.cdsPeriodDirection.ClockDirectionSetting)
        Assert.True(Options.chkSaveWindowState.Checked)
        Assert.True(Options.rbEndOfDurationNothing.Checked)
        ' Do Nothing is the chosen end-of-duration action, which leaves the message box disabled.
        Assert.False(Options.txtEndOfDurationMessageText.Enabled)
        Options.btnCancel.PerformClick()
    End Sub

    <Fact>
    Public Sub OkSavesTheChangesAndTheNextStartShowsThem()
        Dim Options = FirstStart()
        Options.tsTitle.Text = "Final"
        Options.btnOk.PerformClick()
        ' OK updates both the in-memory option store and the saved settings.
        Assert.Equal("Final", modScoreboard.SBOptions.Text("Title"))
        Assert.Equal("Final", Saved("Text", "Title"))
        ' Start replaces SBOptions with a new store and loads it from the saved settings. "Final"
        ' here therefore comes from what OK saved, not from memory.
        Options = Start()
        Assert.Equal("Final", Options.tsTitle.Text)
        Options.btnCancel.PerformClick()
    End Sub

    <Fact>
    Public Sub CancelDiscardsTheChanges()
        Dim Options = FirstStart()
        Options.tsTitle.Text = "Final"
        Options.btnOk.PerformClick()
        Options = Start()
        Options.tsTitle.Text = "Semi-final"
        ' Cancel drops "Semi-final", so memory and the saved settings both keep "Final".
        Options.btnCancel.PerformClick()
        Assert.Equal("Final", modScoreboard.SBOptions.Text("Title"))
        Assert.Equal("Final", Saved("Text", "Title"))
    End Sub
End Class
