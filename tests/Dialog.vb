Imports ChronoTimer
''' <summary>
''' Starts frmOptions as Sub Main does and works it as a user would. The test run's HOME is a
''' folder of its own, so the options saved here are nobody else's.
''' </summary>
Friend Module Dialog

    ''' <summary>
    ''' A start with nothing saved before.
    ''' </summary>
    Public Function FirstStart() As frmOptions
        Try
            DeleteSetting("ChronoTimer")
        Catch ex As ArgumentException
        End Try
        Return Start()
    End Function

    ''' <summary>
    ''' Defaults, then what was saved, as Sub Main loads them; the dialog is shown modeless so that
    ''' the test can go on.
    ''' </summary>
    Public Function Start() As frmOptions
        modScoreboard.SBOptions = New MD.Options.OptionStore
        modScoreboard.LoadOptions()
        Dim Options As New frmOptions
        Options.Show()
        Return Options
    End Function

    Public Function Saved(ByVal Kind As String, ByVal Name As String) As String
        Return GetSetting("ChronoTimer", Kind, Name, Nothing)
    End Function

    ''' <summary>
    ''' Clicks the button with this text in the next modal dialog, once it shows.
    ''' </summary>
    Public Sub Answer(ByVal ButtonText As String)
        Dim Waiting As New Timer With {.Interval = 100}
        AddHandler Waiting.Tick,
            Sub()
                For Each Open As Form In New ArrayList(Application.OpenForms)
                    If Open.Modal Then
                        Waiting.Stop()
                        FindButton(Open, ButtonText).PerformClick()
                    End If
                Next
            End Sub
        Waiting.Start()
    End Sub

    Public Function FindButton(ByVal Parent As Control, ByVal Text As String) As Button
        Return Parent.Controls.OfType(Of Button).First(Function(Found) Found.Text = Text)
    End Function

    ''' <summary>
    ''' A mouse click, for controls that have no PerformClick.
    ''' </summary>
    Public Sub Click(ByVal Target As Control)
        CallProtected(Target, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Press(ByVal Target As Control, ByVal Key As Keys)
        CallProtected(Target, "OnKeyDown", New KeyEventArgs(Key))
    End Sub

    Private Sub CallProtected(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Target, {Args})
    End Sub
End Module
