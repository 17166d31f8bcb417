Imports ChronoTimer
''' <summary>
''' Jobs 4 and 9: Print Keys, and the licensed Show control screen.
''' </summary>
Public Class PrintAndLicenceTests

    <Fact>
    Public Sub PrintKeysPrintsTheKeyPageInLandscape()
        Dim Options = FirstStart()
        Dim Printed As String = IO.Path.GetTempFileName()
        Options.PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToFile
        Options.PrintForm1.PrintFileName = Printed
        Answer("OK")
        Options.btnPrintForm.PerformClick()
        Options.btnCancel.PerformClick()
        ' The printer writes PostScript: one page, wider than high, with the captured image on it.
        Dim Output As String = IO.File.ReadAllText(Printed)
        Dim Media = Text.RegularExpressions.Regex.Match(Output, "%%DocumentMedia: \S+ (\d+) (\d+)")
        Assert.True(CInt(Media.Groups(1).Value) > CInt(Media.Groups(2).Value))
        Assert.Contains("/ImageType", Output)
    End Sub

    <Fact>
    Public Sub ShowControlScreenIsRefusedByTheLicenceCheck()
        Dim Options = FirstStart()
        Options.TabControl1.SelectedTab = Options.TabPage5
        Click(Options.chkShowControlScreen)
        Assert.False(Options.chkShowControlScreen.Checked)
        Options.btnOk.PerformClick()
        Assert.Equal("0", Saved("Text", "ShowControlScreen"))
    End Sub
End Class
