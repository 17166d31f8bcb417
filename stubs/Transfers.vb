' Stand-in for MD.Options.KeyTransfer and MD.Options.ColorTransfer, the options library's links
' between its select controls and an OptionStore, which cannot be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' Ties select controls to options of one store: fills them from the store or from the
    ''' defaults, and writes what a control reports back to the store. The prefix goes before each
    ''' option name.
    ''' </summary>
    Public MustInherit Class OptionTransfer(Of TSelect)

        Protected Store As OptionStore
        Private Names As New Dictionary(Of TSelect, String)
        Private Prefix As String = ""

        Public Sub New(ByVal Store As OptionStore)
            Me.Store = Store
        End Sub

        Protected Sub Add(ByVal Control As TSelect, ByVal OptionName As String)
            Names.Add(Control, OptionName)
        End Sub

        Protected Function OptionName(ByVal Control As TSelect) As String
            Return Prefix & Names(Control)
        End Function

        Public Sub LoadFromStore(ByVal Prefix As String)
            Load(Prefix, False)
        End Sub

        ''' <summary>
        ''' Each control shows its default, and reports it, so the store takes it too.
        ''' </summary>
        Public Sub LoadFromDefaults(ByVal Prefix As String)
            Load(Prefix, True)
        End Sub

        Private Sub Load(ByVal Prefix As String, ByVal FromDefault As Boolean)
            Me.Prefix = Prefix
            For Each Control In Names.Keys
                Show(Control, FromDefault)
            Next
        End Sub

        Protected MustOverride Sub Show(ByVal Control As TSelect, ByVal FromDefault As Boolean)
    End Class

    Public Class KeyTransfer
        Inherits OptionTransfer(Of KeySelect)

        Public Sub New(ByVal Store As OptionStore)
            MyBase.New(Store)
        End Sub

        Public Sub AddKeySelect(ByVal Control As KeySelect, ByVal OptionName As String)
            Add(Control, OptionName)
            AddHandler Control.KeyCodeChanged, AddressOf Control_KeyCodeChanged
        End Sub

        Protected Overrides Sub Show(ByVal Control As KeySelect, ByVal FromDefault As Boolean)
            Control.KeyCode = If(FromDefault, Store.KeyDefault(OptionName(Control)), Store.Key(OptionName(Control)))
        End Sub

        Private Sub Control_KeyCodeChanged(ByRef sender As KeySelect, ByVal NewKeyCode As Keys)
            Store.Key(OptionName(sender)) = NewKeyCode
        End Sub
    End Class

    Public Class ColorTransfer
        Inherits OptionTransfer(Of ColorSelect)

        Public Sub New(ByVal Store As OptionStore)
            MyBase.New(Store)
        End Sub

        Public Sub AddColorSelect(ByVal Control As ColorSelect, ByVal OptionName As String)
            Add(Control, OptionName)
            AddHandler Control.SelectedColorChanged, AddressOf Control_SelectedColorChanged
        End Sub

        Protected Overrides Sub Show(ByVal Control As ColorSelect, ByVal FromDefault As Boolean)
            Control.SelectedColor = If(FromDefault, Store.ColorDefault(OptionName(Control)), Store.Color(OptionName(Control)))
        End Sub

        Private Sub Control_SelectedColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)
            Store.Color(OptionName(sender)) = NewColor
        End Sub
    End Class
End Namespace
