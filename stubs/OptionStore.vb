' Stand-in for MD.Options.OptionStore, the options library's store, which cannot be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' Options by kind and name, each kind kept apart ("Buzzer" is a key and a sound). Values are
    ''' held as text, as they are saved; an option never set reads as its default.
    ''' </summary>
    Public Class OptionStore

        Private Values As New Dictionary(Of Tuple(Of String, String), String)
        Private Defaults As New Dictionary(Of Tuple(Of String, String), String)

        Public Sub SetDefault(ByVal Kind As String, ByVal Name As String, ByVal Value As Object)
            Defaults(Tuple.Create(Kind, Name)) = AsText(Value)
        End Sub

        ''' <summary>
        ''' Makes this store an independent copy of Other.
        ''' </summary>
        Public Sub Copy(ByVal Other As OptionStore)
            Values = New Dictionary(Of Tuple(Of String, String), String)(Other.Values)
            Defaults = New Dictionary(Of Tuple(Of String, String), String)(Other.Defaults)
        End Sub

        Public Sub SaveToRegistry(ByVal AppName As String)
            For Each Id In Defaults.Keys.Union(Values.Keys)
                SaveSetting(AppName, Id.Item1, Id.Item2, GetValue(Id.Item1, Id.Item2))
            Next
        End Sub

        ''' <summary>
        ''' Reads back what SaveToRegistry saved, for every option that has a default.
        ''' </summary>
        Public Sub LoadFromRegistry(ByVal AppName As String)
            For Each Id In Defaults.Keys
                Values(Id) = GetSetting(AppName, Id.Item1, Id.Item2, Defaults(Id))
            Next
        End Sub

        Public Property Text(ByVal Name As String) As String
            Get
                Return GetValue("Text", Name)
            End Get
            Set(ByVal value As String)
                SetValue("Text", Name, value)
            End Set
        End Property

        Public Property Sound(ByVal Name As String) As String
            Get
                Return GetValue("Sound", Name)
            End Get
            Set(ByVal value As String)
                SetValue("Sound", Name, value)
            End Set
        End Property

        Public ReadOnly Property SoundDefault(ByVal Name As String) As String
            Get
                Return GetDefault("Sound", Name)
            End Get
        End Property

        Public Property Time(ByVal Name As String) As TimeSpan
            Get
                Return TimeSpan.Parse(GetValue("Time", Name))
            End Get
            Set(ByVal value As TimeSpan)
                SetValue("Time", Name, value)
            End Set
        End Property

        Public Property DigitType(ByVal Name As String) As MD.LED.LEDTypeEnum
            Get
                Return [Enum].Parse(GetType(MD.LED.LEDTypeEnum), GetValue("DigitType", Name))
            End Get
            Set(ByVal value As MD.LED.LEDTypeEnum)
                SetValue("DigitType", Name, value)
            End Set
        End Property

        Public Property ClockDirection(ByVal Name As String) As MD.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return [Enum].Parse(GetType(MD.Timing.TimeKeeper.CountDirectionEnum), GetValue("ClockDirection", Name))
            End Get
            Set(ByVal value As MD.Timing.TimeKeeper.CountDirectionEnum)
                SetValue("ClockDirection", Name, value)
            End Set
        End Property

        Public Property Key(ByVal Name As String) As Keys
            Get
                Return [Enum].Parse(GetType(Keys), GetValue("Key", Name))
            End Get
            Set(ByVal value As Keys)
                SetValue("Key", Name, value)
            End Set
        End Property

        Public ReadOnly Property KeyDefault(ByVal Name As String) As Keys
            Get
                Return [Enum].Parse(GetType(Keys), GetDefault("Key", Name))
            End Get
        End Property

        Public Property Color(ByVal Name As String) As Color
            Get
                Return ColorTranslator.FromHtml(GetValue("Color", Name))
            End Get
            Set(ByVal value As Color)
                SetValue("Color", Name, value)
            End Set
        End Property

        Public ReadOnly Property ColorDefault(ByVal Name As String) As Color
            Get
                Return ColorTranslator.FromHtml(GetDefault("Color", Name))
            End Get
        End Property

        Private Function GetValue(ByVal Kind As String, ByVal Name As String) As String
            Dim Value As String = Nothing
            If Values.TryGetValue(Tuple.Create(Kind, Name), Value) Then Return Value
            Return GetDefault(Kind, Name)
        End Function

        Private Function GetDefault(ByVal Kind As String, ByVal Name As String) As String
            Dim Value As String = Nothing
            Defaults.TryGetValue(Tuple.Create(Kind, Name), Value)
            Return Value
        End Function

        Private Sub SetValue(ByVal Kind As String, ByVal Name As String, ByVal Value As Object)
            Values(Tuple.Create(Kind, Name)) = AsText(Value)
        End Sub

        ''' <summary>
        ''' Colours as HTML names or #RRGGBB; everything else by its own ToString, which Parse reads.
        ''' </summary>
        Private Shared Function AsText(ByVal Value As Object) As String
            If TypeOf Value Is Color Then Return ColorTranslator.ToHtml(Value)
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class
End Namespace
