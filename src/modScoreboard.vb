Imports MD.Options
''' <summary>
''' The program's shared options and licence check, and its start.
''' </summary>
Module modScoreboard

    ''' <summary>
    ''' Module fields are shared by the whole program, so every form that uses SBOptions works on
    ''' this one store rather than a copy.
    ''' </summary>
    Public SBOptions As New OptionStore
    Public MyReg As New MD.Registration.RegMain

    Public Sub Main()
        ' Visual styles must be turned on before any control is created, or controls made earlier
        ' keep the classic look.
        Application.EnableVisualStyles()
        ' The options are filled before the dialog is created, so its defaults and saved values
        ' are already in place when it opens.
        LoadOptions()
        ' frmOptions disposes itself when it closes.
        Call New frmOptions().ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets every option's default on SBOptions, then reads back what was saved with OK.
    ''' </summary>
    Public Sub LoadOptions()
        ' Kind and name together pick an option, so "Buzzer" can be both a key and a sound without
        ' clashing.
        With SBOptions
            .SetDefault("Key", "ClearShotClock", Keys.C)
            .SetDefault("Key", "StartStopClock", Keys.Space)
            .SetDefault("Key", "ResetShotClock", Keys.R)
            .SetDefault("Key", "Buzzer", Keys.B)
            .SetDefault("Color", "FormBackground", Color.Black)
            .SetDefault("Color", "Text", Color.White)
            .SetDefault("Color", "PeriodTime", Color.Red)
            .SetDefault("Color", "SelectedElement", Color.Yellow)
            .SetDefault("Text", "SelectedThicknes", 2)
            .SetDefault("Text", "Title", "")
            .SetDefault("Text", "EndOfClockDurationMessage", "")
            ' On/off settings are given as 0 or 1, not as Boolean.
            .SetDefault("Text", "ShowControlScreen", 0)
            .SetDefault("Text", "StartClockOnReset", 0)
            .SetDefault("Text", "AutoResetUponEndOfClockDuration", 0)
            .SetDefault("Text", "DisplayMessageAtEndOfClockDuration", 0)
            .SetDefault("Text", "ShowDecimalUnderOneMinute", 1)
            .SetDefault("Text", "SaveWindowState", 1)
            .SetDefault("Sound", "Buzzer", "Buzzer.wav")
            .SetDefault("Sound", "EndOfPeriod", "EndOfPeriod.wav")
            .SetDefault("Sound", "ClockWarning", "ClockWarning.wav")
            ' TimeSpan(0, 0, 24) is 0 hours, 0 minutes and 24 seconds; the warning below is 5
            ' seconds.
            .SetDefault("Time", "ClockLength", New TimeSpan(0, 0, 24))
            .SetDefault("Time", "ClockWarning", New TimeSpan(0, 0, 5))
            .SetDefault("DigitType", "DigitType", MD.LED.LEDTypeEnum.Segments)
            .SetDefault("ClockDirection", "PeriodDirection", MD.Timing.TimeKeeper.CountDirectionEnum.Down)
            ' Saved values are read only after every default is set.
            .LoadFromRegistry("ChronoTimer")
        End With
    End Sub
End Module
