Imports ChronoTimer
''' <summary>
''' Jobs 2, 3, 5 and 6: the Key Settings and Color Settings pages.
''' </summary>
Public Class KeyAndColorTests

    ''' <summary>
    ''' FirstStart deletes every saved ChronoTimer setting before the dialog opens, so the keys
    ''' begin at their defaults, with Buzzer on B.
    ''' </summary>
    <Fact>
    Public Sub KeyPressedInAClickedBoxIsSaved()
        Dim Options = FirstStart()
        Dim Box = Options.ksBuzzer.Controls.OfType(Of TextBox).Single()
        ' The box has not been clicked yet, so this F5 is ignored and the key stays B.
        Press(Box, Keys.F5)
        Assert.Equal(Keys.B, Options.ksBuzzer.KeyCode)
        ' Click calls the box's protected OnClick through reflection. After that, the next key
        ' pressed becomes the buzzer's key.
        Click(Box)
        Press(Box, Keys.F5)
        Options.btnOk.PerformClick()
        Assert.Equal("F5", Saved("Key", "Buzzer"))
        ' The buzzer's key and its sound are apart.
        Assert.Equal("Buzzer.wav", Saved("Sound", "Buzzer"))
    End Sub

    <Fact>
    Public Sub ResetAllKeysAsksFirst()
        Dim Options = FirstStart()
        Options.ksClearShotClock.KeyCode = Keys.X
        ' Answer starts a 100 ms timer before the reset button is clicked, because PerformClick
        ' does not return until the modal question is closed. The timer ticks while that question
        ' is open and clicks No.
        Answer("No")
        Options.btnResetKeys.PerformClick()
        Assert.Equal(Keys.X, Options.ksClearShotClock.KeyCode)
        Answer("Yes")
        Options.btnResetKeys.PerformClick()
        ' With Yes, every key goes back to its default, so X becomes C again.
        Assert.Equal(Keys.C, Options.ksClearShotClock.KeyCode)
        Options.btnOk.PerformClick()
        Assert.Equal("C", Saved("Key", "ClearShotClock"))
    End Sub

    <Fact>
    Public Sub ColorAndThicknessAreSaved()
        Dim Options = FirstStart()
        Options.csText.SelectedColor = Color.Blue
        Options.udSelectedThickness.Value = 4
        Options.btnOk.PerformClick()
        ' After OK, the in-memory option store holds blue as well as the saved settings.
        Assert.Equal(Color.Blue.ToArgb(), modScoreboard.SBOptions.Color("Text").ToArgb())
        ' The thickness is saved as the text "4", under this name as it stands.
        Assert.Equal("4", Saved("Text", "SelectedThicknes"))
        ' The text colour and the event name, a text option, are apart.
        Assert.Equal("", Saved("Text", "Text"))
    End Sub

    <Fact>
    Public Sub ResetAllColorsPutsTheDefaultsBack()
        Dim Options = FirstStart()
        Options.TabControl1.SelectedTab = Options.TabPage2
        Options.csPeriodTime.SelectedColor = Color.Green
        Answer("Yes")
        Options.btnResetColors.PerformClick()
        Options.btnOk.PerformClick()
        ' Saved colours are read back as HTML colour text. Red is the default that Reset All
        ' Colors restores over green.
        Assert.Equal(Color.Red.ToArgb(), ColorTranslator.FromHtml(Saved("Color", "PeriodTime")).ToArgb())
    End Sub
End Class
